/*
 * Command-line tool that saves the attachments of one purchase invoice to a folder and prints one
 * line per saved file. args[0] is matched against the Key column of the first table in
 * Companies.xml to find a company name, whose spelling is then taken from the system service's
 * company list. That name is placed in the invoice service URL, and the invoice is read by the
 * number in args[1]. If the invoice has an incoming document entry number, its attachment rows are
 * loaded from SQL; each Content blob loses its first 4 bytes, is inflated and written to the
 * DownloadURL folder. Every step is logged through ToLog, and any exception ends processing with
 * its message on the console.
 */
using getDocument.SystemService;
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Xml.Serialization;

namespace getDocument
{
    class Program
    {
        static void Main(string[] args)
        {
            "//////////////////////////////////////////////////////////////////////////////////////////////////".ToLog();
            "Application Start...".ToLog();
            "Check Parameters".ToLog();
            // Both arguments are needed; any past the second are ignored.
            if (args.Length > 1)
            {
                try
                {
                    "Check System Services".ToLog();
                    SystemService_Binding s_ws = new SystemService_Binding();
                    "Set or Use Default Credential of Windows for Services".ToLog();
                    s_ws.UseDefaultCredentials = true;
                    s_ws.Url = Properties.Settings.Default.getDocument_SystemService_SystemService;

                    // Companies.xml is read from the folder of the running assembly, not from the
                    // working directory.
                    string Path_Folder = Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), "Companies.xml");
                    DataSet ds = new DataSet();
                    ds.ReadXml(Path_Folder);

                    "Initial Purchase Invoice".ToLog();
                    "initial Purchase Invoice Service".ToLog();

                    string CompanyName = "";
                    // args[0] is placed straight into the filter expression and checked against
                    // Key; only the first matching row's Values column is used.
                    if (ds.Tables[0].Select("Key=" + args[0]).Length > 0)
                    {
                        CompanyName = ds.Tables[0].Select("Key=" + args[0]).CopyToDataTable().Rows[0]["Values"].ToString();
                        string[] Companies = s_ws.Companies();
                        for (int x = 0; x < Companies.Length; x++)
                        {
                            // Matching ignores case and surrounding spaces. On a match the
                            // service's own spelling is used, and if nothing matches, the name
                            // from the XML is kept.
                            if (CompanyName.ToLower().Trim() == Companies[x].ToLower().Trim())
                                CompanyName = Companies[x];
                        }
                    }
                    else
                    {
                        Console.Write("Company Name not found in Navision");
                        "Company name is not found in Navision".ToLog();
                        return;
                    }

                    Create_Purchase_Invoice_Binding pinV_ws = new Create_Purchase_Invoice_Binding();
                    "Using Purchase Invoice Binding".ToLog();
                    pinV_ws.UseDefaultCredentials = true;
                    "Set or Use Default Credential of Windows for Purchase Invoice Binding".ToLog();

                    // The placeholder in the configured URL becomes the percent-encoded company
                    // name, so "A & B" is inserted as "A%20%26%20B".
                    pinV_ws.Url = Properties.Settings.Default.getDocument_SystemService_Create_Purchase_Invoice_Service.Replace("ReplaceWithAPercentEncodedCompanyName", Uri.EscapeDataString(CompanyName));

                    // A null result means no invoice has that number.
                    Create_Purchase_Invoice pinv = pinV_ws.Read(args[1]);
                    "Check if Invoice are present in the system.".ToLog();
                    if (pinv == null)
                    {
                        "Invoice not found in the system.".ToLog();
                        Console.Write("There is no such invoice in the system.");
                        return;
                    }
                    "Invoice Found.".ToLog();

                    if (pinv.Incoming_Document_Entry_No > 0)
                    {
                        // The company name is bracket-quoted with any "]" doubled, so "X]Y" gives
                        // "[X]]Y$Incoming Document Attachment]". The entry number itself goes in
                        // as the @EntryNo parameter.
                        string tableName = "[" + CompanyName.Replace("]", "]]") + "$" + "Incoming Document Attachment]";
                        string.Format("Company Name is {0} and Table Name is {1} and Incoming Document Entry No. is {2}", CompanyName, tableName, pinv.Incoming_Document_Entry_No).ToLog();
                        string query = "Select [timestamp]"
      + "      ,[Incoming Document Entry No_]"
      + "      ,[Line No_]"
      + "      ,[Created Date-Time]"
      + "      ,[Created By User Name]"
      + "      ,[Name]"
      + "      ,[Type]"
      + "      ,[File Extension]"
      + "      ,[Content]"
      + "      ,[Document No_]"
      + "      ,[Posting Date]"
      + "      ,[Default]"
      + "      ,[Use for OCR]"
      + "      ,[External Document Reference]"
      + "      ,[OCR Service Document Reference]"
      + "      ,[Generated from OCR]"
      + "      ,[Main Attachment]"
      + " from {0} where [Incoming Document Entry No_] = @EntryNo";

                        var str = string.Format(query, tableName);

                        string.Format("Selecy Query: {0}", str).ToLog();

                        using SqlConnection conn = new SqlConnection(ConfigurationManager.ConnectionStrings["ConnectionString"].ToString());
                        "Initial Connection".ToLog();

                        // The connection is opened here, so Fill leaves it open, and the using
                        // declarations close it when this block ends.
                        conn.Open();
                        "Open Connection".ToLog();
                        using SqlCommand comm = new SqlCommand(str, conn);
                        comm.Parameters.AddWithValue("@EntryNo", pinv.Incoming_Document_Entry_No);
                        "Initial Command and assign Select Query and connection".ToLog();

                        using SqlDataAdapter adapter = new SqlDataAdapter(comm);
                        "Initial Adapter".ToLog();

                        DataSet ds1 = new DataSet();
                        "Initial DataSet".ToLog();

                        adapter.Fill(ds1);
                        "Fill DataSet".ToLog();

                        for (int i = 0; i < ds1.Tables[0].Rows.Count; i++)
                        {
                            // A row whose Content is DBNull fails this cast, and the outer catch
                            // then stops the remaining rows.
                            byte[] ByteResult = (byte[])ds1.Tables[0].Rows[i]["Content"];
                            "Assign Content to Byte Array".ToLog();
                            // The prefix uses a 12-hour hhmmss time. Two attachments with the same
                            // name saved in the same second map to the same path, and
                            // WriteAllBytes keeps the later one.
                            var FileName = DateTime.Now.ToString("hhmmss") + "_" + ds1.Tables[0].Rows[i]["Name"].ToString() + "." + ds1.Tables[0].Rows[i]["File Extension"].ToString();
                            var FilePath = Path.Combine(ConfigurationManager.AppSettings["DownloadURL"].ToString(), FileName);
                            "Assign Downloaded Path and File Name and File Extentions".ToLog();
                            // Name and extension come from the table, so a value with ".."
                            // segments or a rooted path could resolve outside DownloadURL; such
                            // rows are logged and skipped.
                            if (!IsInsideFolder(ConfigurationManager.AppSettings["DownloadURL"].ToString(), FilePath))
                            {
                                ("File Path is outside the download folder, attachment skipped: " + FileName).ToLog();
                                continue;
                            }

                            "Assign Byte Array Result".ToLog();
                            // The rest of the blob, after the first 4 bytes, is read as a raw
                            // Deflate stream.
                            ByteResult = ByteResult.Skip(4).ToArray();
                            "Skip 4 Bytes from Downloaded Files Bytes".ToLog();
                            "Converting and decompressing  File Bytes".ToLog();
                            var bytes = new byte[] { };
                            using (var inputStream = new MemoryStream(ByteResult))
                            using (var deflate = new System.IO.Compression.DeflateStream(inputStream, System.IO.Compression.CompressionMode.Decompress))
                            using (var outputStream = new MemoryStream())
                            {
                                deflate.CopyTo(outputStream);
                                bytes = outputStream.ToArray();
                            }
                            ("Saving Files to File Path:" + FilePath).ToLog();
                            File.WriteAllBytes(FilePath, bytes);
                            string.Format("Final Output: {0}, {1}, {2} {3}", CompanyName, "Purchase Invoice", FileName, "\r\n").ToLog();
                            // Standard output gets "Company, Purchase Invoice, FileName" for each
                            // saved file.
                            Console.Write(string.Format("{0}, {1}, {2} {3}", CompanyName, "Purchase Invoice", FileName, "\r\n"));
                        }
                    }
                    else
                    {
                        "There is no attachment for this invoice.".ToLog();
                        Console.Write("There is no attachment for this invoice.");
                    }
                }
                catch (Exception ex)
                {
                    // Any failure after the argument check, whether from the service, SQL,
                    // decompression or file I/O, ends here with only the message logged and
                    // printed.
                    string.Format("Error - {0}", ex.Message).ToLog();
                    Console.Write(ex.Message);
                }
            }
            else
            {
                "Either Company Name or File path is not exist".ToLog();
                Console.Write("Either Company Name or File path is not exist");
            }
            "Application End".ToLog();
            "//////////////////////////////////////////////////////////////////////////////////////////////////".ToLog();
        }

        /// <summary>
        /// The base folder is made absolute and given a trailing separator, so "C:\Down" does not
        /// accept "C:\Downloads\x"; an empty base means the current directory. The comparison
        /// ignores case.
        /// </summary>
        private static bool IsInsideFolder(string baseFolder, string filePath)
        {
            string basePath = Path.GetFullPath(string.IsNullOrEmpty(baseFolder) ? "." : baseFolder);
            if (!basePath.EndsWith(Path.DirectorySeparatorChar.ToString()))
                basePath += Path.DirectorySeparatorChar;
            return Path.GetFullPath(filePath).StartsWith(basePath, StringComparison.OrdinalIgnoreCase);
        }

        /// <summary>
        /// Serializes obj with XmlSerializer for its runtime type and returns the XML bytes; null
        /// input gives null.
        /// </summary>
        protected static byte[] ObjectToByteArray(Object obj)
        {
            if (obj == null)
                return null;
            XmlSerializer serializer = new XmlSerializer(obj.GetType());
            using (MemoryStream ms = new MemoryStream())
            {
                serializer.Serialize(ms, obj);
                return ms.ToArray();
            }
        }
    }
}
