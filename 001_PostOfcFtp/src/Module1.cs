/*
 * Sends two local text files to a web service in batches, and also holds helpers for FTP upload,
 * delete, listing cleanup and download, plus a file logger. Main splits one dash-separated
 * argument into a code, a keyword, two file paths and further fields, then runs an accounts phase
 * and then a deposits phase. Each phase makes a start call, then one call per batch of up to 5000
 * joined lines, then an end call. Each reply is appended to one text, and progress is written to
 * the log through updatelog.
 */
using Microsoft.VisualBasic;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace PostOfcFtp {
    internal static class Module1 {
    [STAThread]
    public static void Main(string[] args) {
        string batch;
        int lineCount;
        System.IO.StreamReader accountsReader;
        System.IO.StreamReader depositsReader;

        // args[0] is read before any check, so starting with no arguments throws here, before
        // anything is logged.
        var arg = args[0];
        updatelog("Program Initiated " + DateAndTime.Now.ToString("yyyyMMddHHmmss"));

        // Fields are positional: "C-K-a.txt-d.txt-u-x-p" gives seven parts, with parts[5] going to
        // xDate and parts[6] to Fpwd. A hyphen inside any field, such as a path, shifts every
        // later field. Fewer than seven parts makes the program return with no further log line.
        var parts = arg.Split('-');
        if (parts.Length < 7) return;

        string Fcode;
        string Fkeyword;
        string Faccountpath;

        string replies;
        string FDepositpath;
        string Fuid;
        string Fpwd;
        string xDate;

        Fcode=parts[0];
        Fkeyword=parts[1];
        Faccountpath=parts[2];
        FDepositpath=parts[3];
        Fuid=parts[4];
        Fpwd=parts[6];
        xDate=parts[5];


        // One service instance is shared by both phases, and every call uses the same Fcode and
        // Fkeyword.
        var service = new process_sync.WebService();
        service.UnsafeAuthenticatedConnectionSharing = true;

            batch = "";
            replies = "";
            try
            {
                updatelog(DateAndTime.Now.ToString("yyyyMMddHHmmss") + " Entered Try Program Accounts Data");

                lineCount = 0;
                accountsReader = new System.IO.StreamReader(Faccountpath);
                // The call with "A" and "1" comes before any line is read. An empty accounts file
                // therefore still produces this start call and the end call, with no batch calls
                // between them.
                replies = replies + " " + service.UpdateAccountsDataHttp(Fcode,Fkeyword,"A","1");
                while (!accountsReader.EndOfStream)
                {
                    lineCount++;
                    // Each line is prefixed with a space, so every batch begins with a space. With
                    // 12000 lines there are two full batches of 5000 here, and the remaining 2000
                    // are sent after the loop.
                    batch = batch + " " + accountsReader.ReadLine();

                    if (lineCount == 5000)
                    {
                        // Empty quoted literals become null. A doubled quote inside a value is kept.
                        batch = Regex.Replace(batch, "'(?:[^']|'')*'", m => m.Value == "''" ? "null" : m.Value);

                        // The ten removed characters are exactly "union all " with its trailing
                        // space. The batch ends that way only if its last line does, because
                        // ReadLine drops the line break.
                        if (batch.EndsWith("union all "))
                            batch = batch.Substring(0, batch.Length - 10);

                        replies = replies + " " + service.UpdateAccountsDataHttp(Fcode,Fkeyword,batch,"2");
                        batch = "";
                        lineCount = 0;
                        updatelog(DateAndTime.Now.ToString("yyyyMMddHHmmss") + " Accounts Data ");
                    }
                }
                // When the line count is an exact multiple of 5000, the batch is already empty
                // here and no extra call is made.
                if (batch != "")
                {
                    batch = Regex.Replace(batch, "'(?:[^']|'')*'", m => m.Value == "''" ? "null" : m.Value);
                    if (batch.EndsWith("union all "))
                        batch = batch.Substring(0, batch.Length - 10);

                    replies = replies + " " + service.UpdateAccountsDataHttp(Fcode,Fkeyword,batch,"2");
                    batch = "";
                    updatelog(DateAndTime.Now.ToString("yyyyMMddHHmmss") + " Accounts Data ");
                }
                accountsReader.Close();
                accountsReader.Dispose();

                // The end call with "B" and "3" comes after the file is fully read. The deposits
                // phase starts only once this call has returned.
                replies = replies + " " + service.UpdateAccountsDataHttp(Fcode,Fkeyword,"B","3");
                updatelog(DateAndTime.Now.ToString("yyyyMMddHHmmss") + " Accounts Data Complete");

                updatelog(DateAndTime.Now.ToString("yyyyMMddHHmmss") + " Deposits Data");
                batch = "";
                lineCount = 0;
                depositsReader = new System.IO.StreamReader(FDepositpath);
                // Deposits follow the same start, batch and end order as accounts, but use the
                // markers "A1" and "B1" and a different service method.
                replies = replies + " " + service.UpdateDepositssDataHttp(Fcode,Fkeyword,"A1","1");
                while (!depositsReader.EndOfStream)
                {
                    lineCount++;
                    batch = batch + " " + depositsReader.ReadLine();

                    if (lineCount == 5000)
                    {
                        batch = Regex.Replace(batch, "'(?:[^']|'')*'", m => m.Value == "''" ? "null" : m.Value);

                        if (batch.EndsWith("union all "))
                            batch = batch.Substring(0, batch.Length - 10);

                        replies = replies + " " + service.UpdateDepositssDataHttp(Fcode,Fkeyword,batch,"2");
                        batch = "";
                        lineCount = 0;
                        updatelog(DateAndTime.Now.ToString("yyyyMMddHHmmss") + " Deposits Data ");
                    }
                }
                if (batch != "")
                {
                    batch = Regex.Replace(batch, "'(?:[^']|'')*'", m => m.Value == "''" ? "null" : m.Value);
                    if (batch.EndsWith("union all "))
                        batch = batch.Substring(0, batch.Length - 10);

                    replies = replies + " " + service.UpdateDepositssDataHttp(Fcode,Fkeyword,batch,"2");
                    batch = "";
                    updatelog(DateAndTime.Now.ToString("yyyyMMddHHmmss") + " Deposits Data ");
                }
                depositsReader.Close();
                depositsReader.Dispose();

                replies = replies + " " + service.UpdateDepositssDataHttp(Fcode,Fkeyword,"B1","3");
                updatelog(DateAndTime.Now.ToString("yyyyMMddHHmmss") + " Deposits Data Complete");
            }
            catch (Exception ex)
            {
                // Any exception ends both phases. A failure during accounts means deposits are
                // never sent, and the collected service replies are replaced by the exception
                // message, and the run exits with code 1.
                replies = ex.Message;
                Environment.ExitCode = 1;
                updatelog(DateAndTime.Now.ToString("yyyyMMddHHmmss") + "Entered Catch Program " + replies);
            }

    }

    /// <summary>
    /// Returns a status text instead of throwing. On success it names both files, and on any
    /// failure it is just the exception message, so a caller must read the text to tell the
    /// outcomes apart.
    /// </summary>
    private static string uploadfile(string localPath, string remoteName, string fuid, string fpwd) {
        string s;
        s = "";
        try {


            // remoteName is the name under the docs folder. The whole file at localPath
            // is read into memory before sending.
            var request = (FtpWebRequest)FtpWebRequest.Create("ftp://telreria.com/po.telreria.com/docs/" + remoteName);
            request.Credentials = new NetworkCredential(fuid, fpwd);
            request.Method = WebRequestMethods.Ftp.UploadFile;
            var fileContents = System.IO.File.ReadAllBytes(localPath);
            using (var requestStream = request.GetRequestStream()) {
            requestStream.Write(fileContents, 0, fileContents.Length);
            requestStream.Close();
            requestStream.Dispose();
            }
            s = localPath + " " + remoteName + " Uploaded";
        }
        catch (Exception ex) {
            s = ex.Message;
        }

        return s;
    }

    /// <summary>
    /// Only a WebException is turned into the returned message. Any other exception passes to the
    /// caller.
    /// </summary>
    private static string DeleteFileOnServer(string fileName, string fuid, string fpwd) {
        string s;
        s = "";
        try {


            var request = (FtpWebRequest)FtpWebRequest.Create("ftp://telreria.com/po.telreria.com/docs/" + fileName);
            request.Credentials = new NetworkCredential(fuid, fpwd);
            request.Method = WebRequestMethods.Ftp.DeleteFile;
            // GetResponse is what sends the delete command. Closing the response releases the
            // connection.
            var response = (FtpWebResponse)request.GetResponse();
            response.Close();
            s = fileName + "  Deleted ";
        }
        catch (WebException ex) {
            s = ex.Message;
        }

        return s;
    }

    /// <summary>
    /// Lists the docs folder in detail and deletes every entry whose first character is not "d",
    /// one request per file.
    /// </summary>
    private static void DeleteOldFilesOnServer(string fuid, string fpwd) {
        string s;
        List<string> directories;
        FtpWebResponse response;
        FtpWebRequest request;
        System.IO.StreamReader reader;
        s = "";
        try {


            request = (FtpWebRequest)FtpWebRequest.Create("ftp://telreria.com/po.telreria.com/docs");
            request.Credentials = new NetworkCredential(fuid, fpwd);
            request.Method = WebRequestMethods.Ftp.ListDirectoryDetails;
            response = (FtpWebResponse)request.GetResponse();

            // Read the response
            directories = new List<string>();
            reader = new System.IO.StreamReader(response.GetResponseStream());
            try
            {
                string files1;
                files1 = reader.ReadToEnd();

                // Split the response by new line
                directories = files1.Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries).ToList();
            }
            finally
            {
                if (reader != null)
                    reader.Dispose();
            }
            response.Close();

            foreach (string directory in directories)
            {
                // Split the directory details by space
                bool isFile;
                string fileName;
                string[] result;
                int j;
                // For a line such as "-rw-r--r-- 1 u g 120 M D T my file.txt", the first token
                // holds the entry type, and tokens from index 8 onward form the name.
                result = directory.Split(new[] { " " }, StringSplitOptions.RemoveEmptyEntries);
                isFile = result[0].Substring(0, 1) != "d";

                if (isFile)
                {
                    fileName = string.Empty;
                    // Joining builds " my" and then " my file.txt", and the leading space is cut
                    // just below. Runs of several spaces inside a name collapse to one.
                    for (j = 8; j <= result.Length - 1; j++)
                        fileName = string.Join(" ", fileName, result[j]);
                    if (fileName.Length > 0)
                        fileName = fileName.Substring(1);

                    // The returned status is ignored, so a failed delete does not stop the loop
                    // over the other entries.
                    DeleteFileOnServer(fileName, fuid, fpwd);

                    s = "Delete Old Files " + fileName + "  Deleted ";
                }
            }
        }
        catch (WebException ex) {
            s = ex.Message;
        }
    }

    /// <summary>
    /// Downloads one fixed remote path to one fixed local path with fuid and fpwd. It returns null
    /// on success and the exception message on failure.
    /// </summary>
    private static string CopyFileFromFtp(string fuid, string fpwd, string fuidt, string fpwdt) {
        string s;
        var ftpServer = "ftp://yourftpserver.com";
        var downloadFilePath = "/path/to/your/file.txt";

        var localFilePath = @"C:\path\to\save\file.txt";
        s = null;
        try
        {
            var request = (FtpWebRequest)FtpWebRequest.Create(ftpServer + downloadFilePath);

            request.Method = WebRequestMethods.Ftp.DownloadFile;
            request.Credentials = new NetworkCredential(fuid, fpwd);

            // Binary mode copies the bytes unchanged. With passive mode and no keep-alive, the
            // connection is closed after this single transfer.
            request.UseBinary = true;
            request.UsePassive = true;
            request.KeepAlive = false;

            using (var response = (FtpWebResponse)request.GetResponse())
            {
                using (var responseStream = response.GetResponseStream())
                {
                    // FileMode.Create overwrites any existing file at the local path.
                    using (var fileStream = new System.IO.FileStream(localFilePath, System.IO.FileMode.Create))
                    {
                        responseStream.CopyTo(fileStream);
                    }
                }
            }
        }
        catch (Exception ex)
        {
            s = ex.Message;
        }

        return s;
    }

    private static void updatelog(string s) {
        // Each call opens the log in the application's startup folder, appends one line and closes
        // it, and creates the file if it is missing. Logging errors are not caught, and the first
        // log call in Main sits outside its try block.
        var logpath = (Application.StartupPath + @"\logftp.txt");
        System.IO.StreamWriter f = System.IO.File.AppendText(logpath);

        f.WriteLine(s);

        f.Close();
    }
    }
}
