using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;

namespace Integration.Tests
{
    // Runs the built programs with mono from their output folders, as their users do, in a folder of the test's own.
    public abstract class ProgramTest : IDisposable
    {
        public const string NavUrl = "http://localhost:7047/DynamicsNAV100/WS/Acme%20Trading%20Ltd/Page/";

        protected readonly string Folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "it-" + Guid.NewGuid().ToString("N"))).FullName;

        public void Dispose() => Directory.Delete(Folder, true);

        // The output folder (bin/<Configuration>/net48) of a part of the repository, found from this one's.
        static string Output(string project)
        {
            DirectoryInfo bin = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar));
            return Path.Combine(bin.FullName, "..", "..", "..", "..", "..", project, "src", "bin", bin.Parent.Name, bin.Name);
        }

        protected string Run(string project, string exe, params string[] args)
        {
            ProcessStartInfo start = new ProcessStartInfo("mono", string.Join(" ", new[] { Path.Combine(Output(project), exe) }.Concat(args).Select(a => "\"" + a + "\"")))
            {
                WorkingDirectory = Folder,
                UseShellExecute = false,
                RedirectStandardOutput = true
            };
            start.EnvironmentVariables["MONO_IOMAP"] = "all";
            using (Process process = Process.Start(start))
            {
                string output = process.StandardOutput.ReadToEnd();
                process.WaitForExit();
                return output;
            }
        }

        // An invoice file as its users write it: the header fields, then the lines.
        protected string CreateInvoice(string header, params string[] lines)
        {
            string file = Path.Combine(Folder, "invoice.xml");
            File.WriteAllText(file, "<Invoice><Header>" + header + "</Header>" + string.Concat(lines.Select(l => "<Line>" + l + "</Line>")) + "</Invoice>");
            return Run("001_CreatePurchaseInvoice", "CreatePurchaseInvoice.exe", "1", file);
        }

        // A record made through the service's own Create, for the pages no program of the project writes.
        protected static void Seed(string page, string fields)
        {
            using (WebClient web = new WebClient())
            {
                web.Headers[HttpRequestHeader.ContentType] = "text/xml; charset=utf-8";
                web.Headers["SOAPAction"] = "urn:microsoft-dynamics-schemas/page/" + page.ToLowerInvariant() + ":Create";
                web.UploadString(NavUrl + page, "<s:Envelope xmlns:s=\"http://schemas.xmlsoap.org/soap/envelope/\"><s:Body><Create xmlns=\"urn:microsoft-dynamics-schemas/page/"
                    + page.ToLowerInvariant() + "\"><" + page + ">" + fields + "</" + page + "></Create></s:Body></s:Envelope>");
            }
        }
    }
}
