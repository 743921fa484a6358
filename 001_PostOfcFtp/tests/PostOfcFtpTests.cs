/*
 * Each test starts WebServiceStandIn.exe under Mono on port 8080 with a fresh temp store, runs
 * PostOfcFtp.exe once with a dash-separated argument, then checks the upload files the service
 * closed and the lines of logftp.txt. The constructor must finish first: it deletes the old log
 * and waits until the service prints its first line. Dispose kills the service and deletes the
 * work folder.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using Xunit;

namespace PostOfcFtp.Tests {
    // Runs PostOfcFtp.exe under Mono, as a user would, against the stand-in of the back end on the
    // address in PostOfcFtp.exe.config.
    public sealed class PostOfcFtpTests : IDisposable {
        static readonly string Bin = AppDomain.CurrentDomain.BaseDirectory;
        static readonly string Log = Path.Combine(Bin, "logftp.txt");
        readonly string work = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        readonly Process standIn;

        public PostOfcFtpTests() {
            Directory.CreateDirectory(work);
            File.Delete(Log);
            standIn = Mono("WebServiceStandIn.exe", "8080 " + Path.Combine(work, "store"));
            // This blocks until the service prints its listening line; null would mean it exited
            // before listening.
            Assert.NotNull(standIn.StandardOutput.ReadLine());
        }

        public void Dispose() {
            standIn.Kill();
            Directory.Delete(work, true);
        }

        static Process Mono(string exe, string args) {
            var start = new ProcessStartInfo("mono", "\"" + Path.Combine(Bin, exe) + "\" " + args) {
                UseShellExecute = false, RedirectStandardOutput = true };
            start.EnvironmentVariables["MONO_IOMAP"] = "all";
            return Process.Start(start);
        }

        string[] Run(string arg) {
            var run = Mono("PostOfcFtp.exe", arg);
            // The test fails if a run takes more than a minute; the log is read only after exit,
            // so it holds the whole run.
            Assert.True(run.WaitForExit(60000));
            return File.ReadAllLines(Log);
        }

        string Write(string name, params string[] lines) {
            var path = Path.Combine(work, name);
            File.WriteAllLines(path, lines);
            return path;
        }

        string[] Stored(string code, string kind) {
            var path = Path.Combine(work, "store", code + "." + kind + ".txt");
            // Null means the upload never reached stage 3, since only a closed upload is renamed
            // to .txt.
            return File.Exists(path) ? File.ReadAllLines(path) : null;
        }

        [Fact]
        public void UploadsAccountsThenDepositsAndLogsEachStep() {
            // The seven dash-separated fields are code C1, keyword, accounts file, deposits file
            // and three more.
            var log = Run("C1-kw-" + Write("acc.txt", "a1", "a2") + "-" + Write("dep.txt", "d1") + "-uid-20260101-pw");

            Assert.Equal(new[] { " a1 a2" }, Stored("C1", "accounts"));
            Assert.Equal(new[] { " d1" }, Stored("C1", "deposits"));
            Assert.StartsWith("Program Initiated ", log[0]);
            // Substring(14) drops each line's leading timestamp, so only the step text is
            // compared.
            Assert.Equal(new[] { " Entered Try Program Accounts Data", " Accounts Data ", " Accounts Data Complete",
                " Deposits Data", " Deposits Data ", " Deposits Data Complete" }, log.Skip(1).Select(l => l.Substring(14)));
        }

        [Fact]
        public void SendsBatchesOf5000WithEmptyLiteralsNulledEscapedQuotesKeptAndTrailingUnionAllCut() {
            var lines = Enumerable.Range(1, 5001).Select(i => "select " + i + ", '', 'O''B' union all ").ToArray();
            var path = Write("big.txt", lines);
            Run("C2-kw-" + path + "-" + path + "-uid-20260101-pw");

            var first = " " + string.Join(" ", lines.Take(5000)).Replace(", '',", ", null,");
            var expected = new[] { first.Substring(0, first.Length - 10), " select 5001, null, 'O''B' " };
            Assert.Equal(expected, Stored("C2", "accounts"));
            Assert.Equal(expected, Stored("C2", "deposits"));
        }

        [Fact]
        public void FewerThanSevenFieldsEndTheRunAfterTheStartLine() {
            var log = Run("C3-kw-" + Write("acc.txt", "a1") + "-" + Write("dep.txt", "d1") + "-uid-20260101");

            // The log holds only the start line and the store folder is empty, so no stage was
            // ever sent.
            Assert.Single(log);
            Assert.StartsWith("Program Initiated ", log[0]);
            Assert.Empty(Directory.GetFiles(Path.Combine(work, "store")));
        }

        [Fact]
        public void MissingDepositsFileEndsInTheCatchLineAfterTheAccountsWereSent() {
            var missing = Path.Combine(work, "none.txt");
            var log = Run("C4-kw-" + Write("acc.txt", "a1") + "-" + missing + "-uid-20260101-pw");

            Assert.Equal(new[] { " a1" }, Stored("C4", "accounts"));
            Assert.Null(Stored("C4", "deposits"));
            // The catch line names the missing path. Accounts were already closed, so they are
            // sent in full before the deposits file is read.
            Assert.Contains("Entered Catch Program ", log.Last());
            Assert.Contains("none.txt", log.Last());
        }
    }
}
