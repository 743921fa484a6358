// Stand-in for the back-end web service, which cannot be had here. It is not that service: it
// listens on 127.0.0.1 at /WebService.asmx, reads each SOAP 1.1 call (http://tempuri.org/) and
// answers UpdateAccountsDataHttp, UpdateDepositssDataHttp and GetAccountsData from a folder of
// text files. It runs no SQL. A call it cannot serve gets a SOAP fault.
//
// Usage: WebServiceStandIn.exe [port (8080)] [store folder (./store)]
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Xml.Linq;

namespace WebServiceStandIn {
    internal static class Program {
        static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        static readonly XNamespace Tempuri = "http://tempuri.org/";
        static string store;

        static void Main(string[] args) {
            var port = args.Length > 0 ? args[0] : "8080";
            store = Path.GetFullPath(args.Length > 1 ? args[1] : "store");
            Directory.CreateDirectory(store);
            var listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/WebService.asmx/");
            listener.Prefixes.Add("http://localhost:" + port + "/WebService.asmx/");
            listener.Start();
            Console.WriteLine("Listening on http://localhost:" + port + "/WebService.asmx, storing in " + store);
            while (true) {
                var context = listener.GetContext();
                string body;
                int status = 200;
                try {
                    var call = XDocument.Load(context.Request.InputStream).Root.Element(Soap + "Body").Elements().First();
                    Func<string, string> arg = name => (string)call.Element(Tempuri + name);
                    var result = Answer(call.Name.LocalName, arg("code"), arg("data"), arg("stage"));
                    body = Envelope(new XElement(Tempuri + (call.Name.LocalName + "Response"),
                        new XElement(Tempuri + (call.Name.LocalName + "Result"), result)));
                } catch (Exception ex) {
                    status = 500;
                    body = Envelope(new XElement(Soap + "Fault",
                        new XElement("faultcode", "soap:Server"), new XElement("faultstring", ex.Message)));
                }
                var bytes = Encoding.UTF8.GetBytes(body);
                context.Response.StatusCode = status;
                context.Response.ContentType = "text/xml; charset=utf-8";
                context.Response.OutputStream.Write(bytes, 0, bytes.Length);
                context.Response.Close();
            }
        }

        // An upload is kept as <code>.<kind>.part while open, one line a batch as sent, and
        // becomes <code>.<kind>.txt when closed. Each answer is the number of batches stored.
        static string Answer(string operation, string code, string data, string stage) {
            if (string.IsNullOrEmpty(code) || code.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0)
                throw new ArgumentException("No usable code was given.");
            var kind = operation == "UpdateAccountsDataHttp" || operation == "GetAccountsData" ? "accounts"
                : operation == "UpdateDepositssDataHttp" ? "deposits"
                : throw new NotSupportedException("Unknown operation " + operation + ".");
            var closed = Path.Combine(store, code + "." + kind + ".txt");
            var open = Path.Combine(store, code + "." + kind + ".part");
            if (operation == "GetAccountsData")
                return File.Exists(closed) ? File.ReadAllText(closed) : "";
            if (stage == "1") {
                File.Delete(closed);
                File.WriteAllText(open, "");
            } else if (!File.Exists(open)) {
                throw new InvalidOperationException("No " + kind + " upload is open for " + code + ".");
            } else if (stage == "2") {
                File.AppendAllText(open, data + "\n");
            } else if (stage == "3") {
                File.Move(open, closed);
                return File.ReadAllLines(closed).Length.ToString();
            } else {
                throw new ArgumentException("Unknown stage " + stage + ".");
            }
            return File.ReadAllLines(open).Length.ToString();
        }

        static string Envelope(XElement content) {
            return "<?xml version=\"1.0\" encoding=\"utf-8\"?>" + new XElement(Soap + "Envelope",
                new XAttribute(XNamespace.Xmlns + "soap", Soap), new XElement(Soap + "Body", content));
        }
    }
}
