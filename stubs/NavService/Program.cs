// Stand-in for the Dynamics NAV web services used by the project's programs and tests:
// a SOAP 1.1 server on loopback serving SystemService (Companies) and the page services of every company.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Xml;
using System.Xml.Linq;

namespace NavService
{
    class Program
    {
        static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        static readonly XNamespace SystemNs = "urn:microsoft-dynamics-schemas/nav/system/";
        const string Root = "/DynamicsNAV100/WS/";

        static List<string> companies;
        static readonly PageStore store = new PageStore();

        static int Main(string[] args)
        {
            int port = 7047;
            string companiesFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "companies.txt");
            for (int i = 0; i < args.Length; i += 2)
            {
                if (i + 1 < args.Length && args[i] == "--port" && int.TryParse(args[i + 1], out port))
                    continue;
                if (i + 1 < args.Length && args[i] == "--companies")
                {
                    companiesFile = args[i + 1];
                    continue;
                }
                Console.Error.WriteLine("Usage: mono NavService.exe [--port N] [--companies FILE]");
                return 2;
            }
            companies = File.ReadAllLines(companiesFile).Select(l => l.Trim()).Where(l => l.Length > 0 && !l.StartsWith("#")).ToList();

            string prefix = "http://localhost:" + port + Root;
            HttpListener listener = new HttpListener();
            listener.Prefixes.Add(prefix);
            try
            {
                listener.Start();
            }
            catch (Exception ex)
            {
                Console.Error.WriteLine("Cannot listen on " + prefix + ": " + ex.Message);
                return 1;
            }
            Console.WriteLine("Listening on " + prefix + " with companies: " + string.Join(", ", companies));
            while (true)
                Handle(listener.GetContext());
        }

        static void Handle(HttpListenerContext context)
        {
            string path = context.Request.RawUrl.Split('?')[0];
            string operation = "";
            XElement body;
            try
            {
                if (context.Request.HttpMethod != "POST")
                    throw new NavFault("Only SOAP requests (POST) are served here.");
                XDocument request = XDocument.Load(context.Request.InputStream);
                XElement call = request.Root?.Name == Soap + "Envelope" ? request.Root.Element(Soap + "Body")?.Elements().FirstOrDefault() : null;
                if (call == null)
                    throw new NavFault("The request is not a SOAP 1.1 envelope with a body.");
                operation = call.Name.LocalName;
                if (!path.StartsWith(Root, StringComparison.OrdinalIgnoreCase))
                    throw new NavFault("No web service is published at " + path + ".");
                string[] parts = path.Substring(Root.Length).Split('/').Select(Uri.UnescapeDataString).ToArray();
                if (parts.Length == 1 && parts[0].Equals("SystemService", StringComparison.OrdinalIgnoreCase))
                    body = SystemService(call);
                else if (parts.Length == 3 && parts[1].Equals("Page", StringComparison.OrdinalIgnoreCase))
                {
                    string company = companies.FirstOrDefault(c => c.Equals(parts[0], StringComparison.OrdinalIgnoreCase));
                    if (company == null)
                        throw new NavFault("The company \"" + parts[0] + "\" does not exist.");
                    body = store.Invoke(company, parts[2], call);
                }
                else
                    throw new NavFault("No web service is published at " + path + ".");
                context.Response.StatusCode = 200;
            }
            catch (Exception ex)
            {
                body = new XElement(Soap + "Fault",
                    new XElement("faultcode", "soap:Server"),
                    new XElement("faultstring", ex is NavFault ? ex.Message : ex.GetType().Name + ": " + ex.Message));
                context.Response.StatusCode = 500;
            }
            Console.WriteLine("{0} {1} {2} -> {3}", context.Request.HttpMethod, path, operation, context.Response.StatusCode);

            XElement envelope = new XElement(Soap + "Envelope", new XAttribute(XNamespace.Xmlns + "soap", Soap), new XElement(Soap + "Body", body));
            MemoryStream buffer = new MemoryStream();
            using (XmlWriter writer = XmlWriter.Create(buffer, new XmlWriterSettings { Encoding = new UTF8Encoding(false) }))
                envelope.Save(writer);
            context.Response.ContentType = "text/xml; charset=utf-8";
            context.Response.ContentLength64 = buffer.Length;
            context.Response.OutputStream.Write(buffer.ToArray(), 0, (int)buffer.Length);
            context.Response.Close();
        }

        static XElement SystemService(XElement call)
        {
            if (call.Name != SystemNs + "Companies")
                throw new NavFault("SystemService has no operation " + call.Name + ".");
            return new XElement(SystemNs + "Companies_Result", companies.Select(c => new XElement(SystemNs + "return_value", c)));
        }
    }

    class NavFault : Exception
    {
        public NavFault(string message) : base(message) { }
    }
}
