/*
 * Drives the generated SOAP bindings directly, as a caller would. Each test seeds two records
 * through the service's Create, reads the first back by its key, then filters on a field whose
 * value only the second has. A random tag, and for the finance page a random number, keeps the
 * keys and criteria apart from records of earlier runs.
 */
using System;
using CreatePurchaseInvoice.SystemService;
using getDocument.SystemService;
using PostOrderToInvoice.SystemService;
using Xunit;

namespace Integration.Tests
{
    // A caller's use of the generated bindings: one record by its key, and the records a filter selects.
    public class ProxyTests : ProgramTest
    {
        /// <summary>
        /// These are the first eight hex digits of a new GUID, prefixed below with a letter per
        /// record.
        /// </summary>
        readonly string tag = Guid.NewGuid().ToString("N").Substring(0, 8);

        [Fact]
        public void PowerBiFinanceReadsByNumberAndFilter()
        {
            // The lower bound of 100000 keeps the second record's number, number - 1, at 99999 or
            // above.
            int number = new Random().Next(100000, int.MaxValue);
            // Net_Change_Actual is sent as the text 125.5 and comes back as a decimal.
            Seed("powerbifinance", "<Number>" + number + "</Number><KPI_Code>A" + tag + "</KPI_Code><Net_Change_Actual>125.5</Net_Change_Actual>");
            Seed("powerbifinance", "<Number>" + (number - 1) + "</Number><KPI_Code>B" + tag + "</KPI_Code>");
            powerbifinance_Binding service = new powerbifinance_Binding { Url = NavUrl + "powerbifinance" };

            powerbifinance read = service.Read(number);
            Assert.Equal("A" + tag, read.KPI_Code);
            Assert.Equal(125.5m, read.Net_Change_Actual);
            // The filter matches KPI_Code equal to "B" plus the tag. Assert.Single then requires
            // that exactly one record is found, and it must be the second seed.
            powerbifinance[] found = service.ReadMultiple(new[] { new CreatePurchaseInvoice.SystemService.powerbifinance_Filter { Field = powerbifinance_Fields.KPI_Code, Criteria = "B" + tag } }, null, 0);
            Assert.Equal(number - 1, Assert.Single(found).Number);
        }

        [Fact]
        public void PostedPurchaseInvoiceReadsByNoAndFilter()
        {
            Seed("PostedPurchaseInvoice", "<No>P" + tag + "</No><Buy_from_Vendor_No>V" + tag + "</Buy_from_Vendor_No><Vendor_Invoice_No>INV-1</Vendor_Invoice_No>");
            Seed("PostedPurchaseInvoice", "<No>Q" + tag + "</No><Buy_from_Vendor_No>W" + tag + "</Buy_from_Vendor_No>");
            PostedPurchaseInvoice_Binding service = new PostedPurchaseInvoice_Binding { Url = NavUrl + "PostedPurchaseInvoice" };

            Assert.Equal("INV-1", service.Read("P" + tag).Vendor_Invoice_No);
            // Only the second seed has the vendor "W" plus the tag, so exactly one record, key "Q"
            // plus the tag, must come back.
            PostedPurchaseInvoice[] found = service.ReadMultiple(new[] { new PostedPurchaseInvoice_Filter { Field = PostedPurchaseInvoice_Fields.Buy_from_Vendor_No, Criteria = "W" + tag } }, null, 0);
            Assert.Equal("Q" + tag, Assert.Single(found).No);
        }
    }
}
