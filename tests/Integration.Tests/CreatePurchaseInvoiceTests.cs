/*
 * Checks the invoice-creating program end to end. An invoice file written through CreateInvoice is
 * run through the program, and the number it prints is used to read the record back through the
 * generated Create_Purchase_Invoice binding, comparing header fields and lines. Two further cases
 * pass a bad company key or no file at all, and compare the program's whole standard output with
 * its refusal text.
 */
using System;
using System.IO;
using getDocument.SystemService;
using PostOrderToInvoice.SystemService;
using Xunit;

namespace Integration.Tests
{
    public class CreatePurchaseInvoiceTests : ProgramTest
    {
        [Fact]
        public void CreatesInvoiceWithItemAndAccountLines()
        {
            // CreateInvoice returns the program's standard output, which this test uses directly
            // as the new invoice's key. The empty Due_Date element is sent alongside the filled
            // header fields.
            string no = CreateInvoice(
                "<Buy_from_Vendor_Name>Northwind Supplies</Buy_from_Vendor_Name><Vendor_Invoice_No>NW-4711</Vendor_Invoice_No><Posting_Date>2024-03-15</Posting_Date><Due_Date></Due_Date><Status>Released</Status>",
                "<Type>Item</Type><No>1896-S</No><Quantity>3</Quantity><Job_Line_Type>Budget</Job_Line_Type>",
                "<Type>G/L Account</Type><No>6130</No><Quantity>1</Quantity>");

            Create_Purchase_Invoice invoice = new Create_Purchase_Invoice_Binding { Url = NavUrl + "Create_Purchase_Invoice" }.Read(no);
            Assert.Equal("Northwind Supplies", invoice.Buy_from_Vendor_Name);
            Assert.Equal("NW-4711", invoice.Vendor_Invoice_No);
            Assert.Equal(new DateTime(2024, 3, 15), invoice.Posting_Date);
            Assert.Equal(Status2.Released, invoice.Status);
            // Assert.Collection demands exactly two lines, in the same order as the Line elements
            // written above.
            Assert.Collection(invoice.PurchLines,
                l => { Assert.Equal(PostOrderToInvoice.SystemService.Type.Item, l.Type); Assert.Equal("1896-S", l.No); Assert.Equal(3m, l.Quantity); Assert.Equal(Job_Line_Type.Budget, l.Job_Line_Type); },
                l => { Assert.Equal(PostOrderToInvoice.SystemService.Type.G_L_Account, l.Type); Assert.Equal("6130", l.No); Assert.Equal(1m, l.Quantity); });
        }

        [Fact]
        public void UnknownCompanyKeyIsRefused()
        {
            string file = Path.Combine(Folder, "invoice.xml");
            // The file itself has a valid header, so the refusal can only come from the company
            // key "9".
            File.WriteAllText(file, "<Invoice><Header><Vendor_Invoice_No>X</Vendor_Invoice_No></Header></Invoice>");
            // The expected text is the program's entire output, with nothing after it.
            Assert.Equal("Company Name not found in Navision", Run("001_CreatePurchaseInvoice", "CreatePurchaseInvoice.exe", "9", file));
        }

        [Fact]
        public void MissingFileArgumentIsRefused()
        {
            // Only the company key is passed; the file path argument is absent.
            Assert.Equal("Either Company Name or File path is not exist", Run("001_CreatePurchaseInvoice", "CreatePurchaseInvoice.exe", "1"));
        }
    }
}
