/*
 * Turns one XML file into a purchase invoice through two SOAP services. The first argument is a
 * company key, looked up in Companies.xml beside the executable; the name found is matched against
 * the companies the system service lists, then escaped and put into the invoice service URL. The
 * first row of the XML's first table fills the invoice header by reflection, matching column names
 * to property names, and Create is called. Rows of a second table, if present, become lines that
 * are attached to the created invoice and sent with Update. Each step is logged through ToLog, and
 * exceptions inside the try are logged and echoed to the console.
 */
using PostOrderToInvoice.SystemService;
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;

namespace CreatePurchaseInvoice
{
    class Program
    {
        /// <summary>
        /// First arguments is Comapny key.
        /// Second arguments is path of XML file.
        /// </summary>
        /// <param name="args"></param>
        static void Main(string[] args)
        {
            "//////////////////////////////////////////////////////////////////////////////////////////////////".ToLog();
            "Application Start...".ToLog();
            "Check Parameters".ToLog();
            // args[0] is the company key and args[1] the XML path; any further arguments are
            // ignored. With fewer than two, only a message is logged and written.
            if (args.Length > 1)
            {
                try
                {
                    "Check System Services".ToLog();
                    // Cross check Company exsit or not
                    SystemService.SystemService_Binding systemService = new SystemService.SystemService_Binding();

                    "Set or Use Default Credential of Windows for Services".ToLog();
                    // Credentials are set before the URL; both stay fixed for every call on this
                    // binding.
                    systemService.UseDefaultCredentials = true;
                    systemService.Url = CreatePurchaseInvoice.Properties.Settings.Default.CreatePurchaseInvoice_WebReference_SystemService;

                    // The first table of Companies.xml must have Key and Values columns, because
                    // the lookup below filters on Key and reads Values.
                    string path = Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), "Companies.xml");
                    DataSet dst = new DataSet();
                    dst.ReadXml(path);
                    ($"Check if path {args[1]} is Exist").ToLog();
                    // When the file is missing, nothing is created and nothing is written to the
                    // console; only the end lines are logged.
                    if (File.Exists(args[1]))
                    {
                        "Initial Purchase Invoice".ToLog();
                        "initial Purchase Invoice Service".ToLog();
                        PurchaseInvoice.Create_Purchase_Invoice pi = new PurchaseInvoice.Create_Purchase_Invoice();
                        PurchaseInvoice.Create_Purchase_Invoice_Service service = new PurchaseInvoice.Create_Purchase_Invoice_Service();
                        string CompanyName = "";
                        "Set or Use Default Credential of Windows for Invoice".ToLog();
                        service.UseDefaultCredentials = true;
                        // This raw URL is replaced further down, once the company name is known.
                        service.Url = System.Configuration.ConfigurationManager.AppSettings["url"].ToString();
                        // The key is put into the filter expression without quotes, so a key of 3
                        // gives the expression "Key=3". The same Select runs again on the next
                        // line.
                        if (dst.Tables[0].Select("Key=" + args[0]).Length > 0)
                        {
                            // Only the first matching row is read.
                            CompanyName = dst.Tables[0].Select("Key=" + args[0]).CopyToDataTable().Rows[0]["Values"].ToString();
                            string[] Companys = systemService.Companies();
                            // Names are compared ignoring case and outer spaces, and on a match
                            // the service's own spelling is kept; if several match, the last wins.
                            // With no match, the name from Companies.xml is used unchanged.
                            for (int i = 0; i < Companys.Length; i++)
                            {
                                if (CompanyName.ToLower().Trim() == Companys[i].ToLower().Trim())
                                {
                                    CompanyName = Companys[i];
                                }
                            }
                        }
                        else
                        {
                            // Returning here skips the "Application End" log lines.
                            Console.Write("Company Name not found in Navision");
                            "Company name is not found in Navision".ToLog();
                            return;
                        }
                        (String.Format("Select Company Name {0}", CompanyName)).ToLog();
                        // The name is escaped because it goes into a URL; a space becomes %20, so
                        // "A B" turns into "A%20B".
                        string CompanyNameInheader = Uri.EscapeDataString(CompanyName);
                        "Assign URL of Web Service".ToLog();
                        // The configured URL must hold the text COMPANY_NAME for the company to be
                        // inserted.
                        service.Url = System.Configuration.ConfigurationManager.AppSettings["url"].ToString().Replace("COMPANY_NAME", CompanyNameInheader);
                        (String.Format("Parsing XML File: {0}", args[1])).ToLog();
                        DataSet ds = new DataSet();
                        "Converting XML Files to Dataset while".ToLog();
                        // ReadXml infers tables from the XML layout; the first table is read as
                        // the header and the second as the lines.
                        ds.ReadXml(args[1]);
                        "Check DS is not null and has rows".ToLog();
                        // With an empty first table nothing is created.
                        if (ds != null && ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
                        {
                            "Read Dataset and Check with title and find the property of Create Purchase Invoice".ToLog();
                            "#################################################".ToLog();
                            // Only row 0 of the header table is used; other rows are ignored.
                            for (int i = 0; i < ds.Tables[0].Columns.Count; i++)
                            {
                                "=======================================".ToLog();
                                (String.Format("Check Propery {0} is exist in CreatePurchaseInvoice class", ds.Tables[0].Columns[i].ColumnName)).ToLog();
                                // GetProperty matches the column name exactly, case included; a
                                // column with no matching property is logged and skipped.
                                if (pi.HasProperty(ds.Tables[0].Columns[i].ColumnName))
                                {
                                    "Get Propery form CreatePurchaseInvoice class".ToLog();
                                    PropertyInfo propertyInfo = pi.GetType().GetProperty(ds.Tables[0].Columns[i].ColumnName);
                                    (String.Format("Set Value {0} to Propery {1}", ds.Tables[0].Rows[0][ds.Tables[0].Columns[i].ColumnName].ToString(), ds.Tables[0].Columns[i].ColumnName)).ToLog();
                                    // Empty values are skipped, so the property keeps its default
                                    // and its Specified flag stays false.
                                    if (ds.Tables[0].Rows[0][ds.Tables[0].Columns[i].ColumnName].ToString() != "")
                                    {
                                        // The text is converted to the property's type first; a
                                        // failed conversion throws before Create, so no invoice is
                                        // made.
                                        propertyInfo.SetValue(pi, ToPropertyType(ds.Tables[0].Rows[0][ds.Tables[0].Columns[i].ColumnName].ToString(), propertyInfo.PropertyType));
                                        // Setting the Specified flag makes the serializer send
                                        // value-type fields that it would otherwise leave out.
                                        SetSpecified(pi, ds.Tables[0].Columns[i].ColumnName);
                                    }
                                }
                                else
                                {
                                    String.Format("$$$$$$$$ Property {0} not Found.", ds.Tables[0].Columns[i].ColumnName).ToLog();
                                }
                            }
                            "#################################################".ToLog();
                            "All Properties Assigned".ToLog();
                            "Create Purchase Invoice from Purchase Invoice Service.".ToLog();
                            // pi is passed by reference, so afterwards it holds what the service
                            // sent back; that object gives the number printed below and is the one
                            // sent again by Update.
                            service.Create(ref pi);
                            // The invoice number goes to the console with no line break, as the
                            // run's visible result.
                            Console.Write(pi.No);
                            String.Format("Invoice No. {0} Purchase Invoiced Successfully Created.", pi.No).ToLog();
                            "Check if Lines exist of not".ToLog();
                            // Without a second table the invoice is created with no lines and no
                            // Update is made.
                            if (ds.Tables.Count > 1)
                            {
                                "Initial Purchase Invoice Lines Array".ToLog();
                                // One line object per row of the second table, in row order.
                                Purch_Invoice_Line[] purchInvoiceLine = new Purch_Invoice_Line[ds.Tables[1].Rows.Count];
                                for (int i = 0; i < ds.Tables[1].Rows.Count; i++)
                                {
                                    purchInvoiceLine[i] = new Purch_Invoice_Line();
                                    "Adding Lines (Items) in Invoice".ToLog();
                                    "=======================================".ToLog();
                                    for (int j = 0; j < ds.Tables[1].Columns.Count; j++)
                                    {
                                        "=======================================".ToLog();
                                        (String.Format("Check Propery {0} is exist in Purch_Invoice_Line class", ds.Tables[1].Columns[j].ColumnName)).ToLog();
                                        if (purchInvoiceLine[i].HasProperty(ds.Tables[1].Columns[j].ColumnName))
                                        {
                                            "Get Propery form Purch_Invoice_Line class".ToLog();
                                            PropertyInfo propertyInfo = purchInvoiceLine[i].GetType().GetProperty(ds.Tables[1].Columns[j].ColumnName);
                                            "Check if Property Type is Type".ToLog();
                                            // A property whose type is named Type is set by
                                            // matching its text instead of by Enum.Parse, because
                                            // texts such as "G/L Account" or "Charge (Item)" are
                                            // not enum member names. Any other text, empty
                                            // included, gives _blank_; unlike other columns, an
                                            // empty value is not skipped here.
                                            if (propertyInfo.PropertyType.Name == "Type")
                                            {
                                                "Check PropertyInfo Tyepe".ToLog();
                                                (String.Format("Set Value {0} to Item Propery {1}", ds.Tables[1].Rows[i][ds.Tables[1].Columns[j].ColumnName].ToString(), ds.Tables[1].Columns[j].ColumnName)).ToLog();
                                                if (ds.Tables[1].Rows[i][ds.Tables[1].Columns[j].ColumnName].ToString() == "Item")
                                                {
                                                    purchInvoiceLine[i].Type = PurchaseInvoice.Type.Item;
                                                    purchInvoiceLine[i].TypeSpecified = true;
                                                }
                                                else if (ds.Tables[1].Rows[i][ds.Tables[1].Columns[j].ColumnName].ToString() == "G/L Account")
                                                {
                                                    purchInvoiceLine[i].Type = PurchaseInvoice.Type.G_L_Account;
                                                    purchInvoiceLine[i].TypeSpecified = true;
                                                }
                                                else if (ds.Tables[1].Rows[i][ds.Tables[1].Columns[j].ColumnName].ToString() == "Fixed Asset")
                                                {
                                                    purchInvoiceLine[i].Type = PurchaseInvoice.Type.Fixed_Asset;
                                                    purchInvoiceLine[i].TypeSpecified = true;
                                                }
                                                else if (ds.Tables[1].Rows[i][ds.Tables[1].Columns[j].ColumnName].ToString() == "Charge (Item)")
                                                {
                                                    purchInvoiceLine[i].Type = PurchaseInvoice.Type.Charge_Item;
                                                    purchInvoiceLine[i].TypeSpecified = true;
                                                }
                                                else
                                                {
                                                    purchInvoiceLine[i].Type = PurchaseInvoice.Type._blank_;
                                                    purchInvoiceLine[i].TypeSpecified = true;
                                                }

                                                // This is set whenever the row has a Type column,
                                                // whatever its value.
                                                purchInvoiceLine[i].Job_Line_Type = PurchaseInvoice.Job_Line_Type.Billable;
                                            }
                                            else
                                            {
                                                // Empty values are skipped, as for the header.
                                                if (ds.Tables[1].Rows[i][ds.Tables[1].Columns[j].ColumnName].ToString() != "")
                                                {
                                                    (String.Format("Set Value {0} to Propery {1}", ds.Tables[1].Rows[i][ds.Tables[1].Columns[j].ColumnName].ToString(), ds.Tables[1].Columns[j].ColumnName)).ToLog();
                                                    propertyInfo.SetValue(purchInvoiceLine[i], ToPropertyType(ds.Tables[1].Rows[i][ds.Tables[1].Columns[j].ColumnName].ToString(), propertyInfo.PropertyType));
                                                    SetSpecified(purchInvoiceLine[i], ds.Tables[1].Columns[j].ColumnName);
                                                }
                                            }
                                        }
                                        else
                                        {
                                            String.Format("$$$$$$$$ Property {0} not Found.", ds.Tables[1].Columns[j].ColumnName).ToLog();
                                        }
                                    }

                                    "#################################################".ToLog();
                                    "All Properties Lines Assigned".ToLog();
                                }

                                // The lines go onto the invoice returned by Create, so if building
                                // a line or the Update call throws, the header already exists
                                // without those lines.
                                pi.PurchLines = purchInvoiceLine;
                                "Update Purchase Invoice from Purchase Invoice Service.".ToLog();
                                service.Update(ref pi);
                                "Purchase Invoiced Successfully Updated.".ToLog();
                            }
                        }
                    }
                }
                catch (Exception ex)
                {
                    // Only the exception message is logged, not its stack.
                    String.Format("Error - {0}", ex.Message).ToLog();
                    Console.Write(ex.Message);
                }
            }
            else
            {
                "Either Company Name or File path is not exist".ToLog();
                // Written without a line break, like the other console output.
                Console.Write("Either Company Name or File path is not exist");
            }
            "Application End".ToLog();
            "//////////////////////////////////////////////////////////////////////////////////////////////////".ToLog();
        }

        /// <summary>
        /// Convert a field's text from the XML file to the type of its property; an enum takes the member's name.
        /// </summary>
        private static object ToPropertyType(string value, System.Type propertyType)
        {
            // Enum values are parsed by member name with case counting; other types go through
            // Convert.ChangeType, which uses the current culture, so a decimal like "12.50"
            // depends on the machine's number format. A failed conversion throws and is caught by
            // Main.
            return propertyType.IsEnum ? Enum.Parse(propertyType, value) : Convert.ChangeType(value, propertyType);
        }

        /// <summary>
        /// Set the matching "Specified" flag of the invoice header property to true.
        /// </summary>
        /// <param name="piCreate"></param>
        /// <param name="columnName"></param>
        private static void SetSpecified(Create_Purchase_Invoice piCreate, string columnName)
        {
            // For a column "Amount" this looks for "AmountSpecified".
            columnName = columnName + "Specified";
            // Properties without such a flag, such as most strings, are left as they are.
            if (piCreate.HasProperty(columnName))
            {
                PropertyInfo propertyInfo = piCreate.GetType().GetProperty(columnName);
                (String.Format("Set Value {0} to Propery {1}", true, columnName)).ToLog();
                // The flag is a bool, so the conversion simply yields true.
                propertyInfo.SetValue(piCreate, Convert.ChangeType(true, propertyInfo.PropertyType));
            }
        }
        /// <summary>
        /// Same steps as the header overload, but on an invoice line.
        /// </summary>
        private static void SetSpecified(Purch_Invoice_Line piPurchInv, string columnName)
        {
            columnName = columnName + "Specified";
            if (piPurchInv.HasProperty(columnName))
            {
                PropertyInfo propertyInfo = piPurchInv.GetType().GetProperty(columnName);
                (String.Format("Set Value {0} to Propery {1}", true, columnName)).ToLog();
                propertyInfo.SetValue(piPurchInv, Convert.ChangeType(true, propertyInfo.PropertyType));
            }
        }
    }
}
