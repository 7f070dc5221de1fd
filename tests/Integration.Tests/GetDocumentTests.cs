/*
 * Checks the document-fetching program. Attachment rows are written straight into the SQL Server
 * table, and an invoice is created that points at them through its incoming document entry number.
 * The program is then run so that it saves them into the test's folder. Each test instance draws
 * its own random entry, so its rows stay apart from those of other tests in the shared table.
 * Further cases cover an attachment name that climbs out of the folder, the round trip of the
 * program's table and file helpers, and the messages for an unknown invoice or one without an
 * incoming document.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Text;
using Xunit;

namespace Integration.Tests
{
    public class GetDocumentTests : ProgramTest
    {
        const string Connection = "Server=localhost;Database=NAV;User Id=sa;Password=Stand1n!;";
        /// <summary>
        /// The company part before "$" matches the company segment of NavUrl, which the service
        /// reads from.
        /// </summary>
        const string Table = "[Acme Trading Ltd$Incoming Document Attachment]";
        /// <summary>
        /// The primary key is entry plus line, so two attachments of one entry need distinct line
        /// numbers, such as 10000 and 20000 below.
        /// </summary>
        const string CreateTable = "CREATE TABLE " + Table + " ([timestamp] timestamp NOT NULL, [Incoming Document Entry No_] int NOT NULL, [Line No_] int NOT NULL,"
            + " [Created Date-Time] datetime NULL, [Created By User Name] nvarchar(50) NULL, [Name] nvarchar(250) NULL, [Type] int NULL, [File Extension] nvarchar(30) NULL,"
            + " [Content] varbinary(max) NULL, [Document No_] nvarchar(20) NULL, [Posting Date] datetime NULL, [Default] tinyint NULL, [Use for OCR] tinyint NULL,"
            + " [External Document Reference] nvarchar(50) NULL, [OCR Service Document Reference] nvarchar(50) NULL, [Generated from OCR] tinyint NULL, [Main Attachment] tinyint NULL,"
            + " PRIMARY KEY ([Incoming Document Entry No_], [Line No_]))";
        static readonly Random random = new Random();
        /// <summary>
        /// Each test gets a fresh instance and so a fresh entry between 1 and int.MaxValue - 1. No
        /// shown code deletes rows, so entries from earlier runs stay in the table.
        /// </summary>
        readonly int entry = random.Next(1, int.MaxValue);

        /// <summary>
        /// Each statement opens and disposes its own connection; parameters are attached before the
        /// command runs.
        /// </summary>
        static void Execute(string sql, params SqlParameter[] parameters)
        {
            using (SqlConnection connection = new SqlConnection(Connection))
            using (SqlCommand command = new SqlCommand(sql, connection))
            {
                command.Parameters.AddRange(parameters);
                connection.Open();
                command.ExecuteNonQuery();
            }
        }

        // An attachment row as the service keeps it: 4 header bytes, then the file deflated.
        void Attach(int line, string name, string extension, byte[] original)
        {
            // The table is created on first use. A SqlException whose message mentions "already"
            // is swallowed; any other error propagates.
            try { Execute(CreateTable); }
            catch (SqlException e) when (e.Message.Contains("already")) { }
            MemoryStream content = new MemoryStream();
            // These are four zero bytes, written ahead of the compressed data.
            content.Write(new byte[4], 0, 4);
            // leaveOpen is true, so content is still readable after the DeflateStream is disposed.
            // Disposing also flushes the last compressed block, so ToArray must come after the
            // using block.
            using (DeflateStream deflate = new DeflateStream(content, CompressionMode.Compress, true))
                deflate.Write(original, 0, original.Length);
            // Only the key, name, extension and content are set; every other column stays NULL.
            Execute("INSERT INTO " + Table + " ([Incoming Document Entry No_], [Line No_], [Name], [File Extension], [Content]) VALUES (@Entry, @Line, @Name, @Extension, @Content)",
                new SqlParameter("@Entry", entry), new SqlParameter("@Line", line), new SqlParameter("@Name", name),
                new SqlParameter("@Extension", extension), new SqlParameter("@Content", content.ToArray()));
        }

        /// <summary>
        /// The vendor invoice number embeds the entry to keep it unique. The returned invoice
        /// number is what getDocument is later asked for.
        /// </summary>
        string InvoiceWithEntry() => CreateInvoice("<Vendor_Invoice_No>D-" + entry + "</Vendor_Invoice_No><Incoming_Document_Entry_No>" + entry + "</Incoming_Document_Entry_No>");

        /// <summary>
        /// Saved files carry a prefix ending in "_" before name and extension. Single throws if
        /// zero or several files match, so each name may appear only once.
        /// </summary>
        string Saved(string name) => Directory.GetFiles(Folder, "*_" + name).Single();

        [Fact]
        public void SavesEveryAttachmentOfTheInvoice()
        {
            // The 20000 random bytes barely compress, while the note repeats one phrase 50 times,
            // so both incompressible and highly repetitive content are checked.
            byte[] scan = new byte[20000];
            random.NextBytes(scan);
            byte[] note = Encoding.UTF8.GetBytes(string.Concat(Enumerable.Repeat("Delivered in full. ", 50)));
            Attach(10000, "scan", "pdf", scan);
            Attach(20000, "note", "txt", note);

            string output = Run("002_getDocument", "getDocument.exe", "1", InvoiceWithEntry());
            Assert.Equal(scan, File.ReadAllBytes(Saved("scan.pdf")));
            Assert.Equal(note, File.ReadAllBytes(Saved("note.txt")));
            // Each saved file yields an output line of company, document type and file name.
            Assert.Contains("Acme Trading Ltd, Purchase Invoice, " + Path.GetFileName(Saved("scan.pdf")), output);
            Assert.Contains("Acme Trading Ltd, Purchase Invoice, " + Path.GetFileName(Saved("note.txt")), output);
        }

        [Fact]
        public void SkipsAnAttachmentNamedOutsideTheDownloadFolder()
        {
            // This name goes up two levels from a subfolder, ending one level above the download
            // folder; the test expects nothing to be saved or reported for it.
            Attach(10000, "sub/../../outside", "txt", new byte[] { 1 });
            Attach(20000, "inside", "txt", new byte[] { 2 });

            string output = Run("002_getDocument", "getDocument.exe", "1", InvoiceWithEntry());
            Assert.Equal(new byte[] { 2 }, File.ReadAllBytes(Saved("inside.txt")));
            // Equality on the whole output proves the skipped attachment adds no line. The
            // remaining line ends with a space and CRLF.
            Assert.Equal("Acme Trading Ltd, Purchase Invoice, " + Path.GetFileName(Saved("inside.txt")) + " \r\n", output);
        }

        [Fact]
        public void TableFileReadsBackAValueWithALineBreak()
        {
            DataTable table = new DataTable();
            table.Columns.Add("Name");
            table.Columns.Add("Note");
            // The value holds a line break, but ReadAllLines splits on line breaks, so ToTable
            // must join the pieces back into one cell.
            table.Rows.Add("scan", "first" + Environment.NewLine + "second");
            string file = Path.Combine(Folder, "table.txt");
            getDocument.Extensions.TableToFile(table, file);
            DataTable read = getDocument.Extensions.ToTable(File.ReadAllLines(file));
            Assert.Equal(new object[] { "scan", "first" + Environment.NewLine + "second" }, read.Rows[0].ItemArray);
        }

        [Fact]
        public void UnknownInvoiceIsReported()
        {
            // "NONE-" plus the entry is used as an invoice number that is not expected to exist.
            Assert.Equal("There is no such invoice in the system.", Run("002_getDocument", "getDocument.exe", "1", "NONE-" + entry));
        }

        [Fact]
        public void InvoiceWithoutIncomingDocumentHasNoAttachment()
        {
            // The header has no Incoming_Document_Entry_No, so the invoice is linked to no
            // incoming document.
            string no = CreateInvoice("<Vendor_Invoice_No>N-" + entry + "</Vendor_Invoice_No>");
            Assert.Equal("There is no attachment for this invoice.", Run("002_getDocument", "getDocument.exe", "1", no));
        }
    }
}
