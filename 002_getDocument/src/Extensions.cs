/*
 * Extension helpers for strings, DataSets and DataTables that the program uses for logging, file
 * output and reading simple key/value text files. ToStringArray and TableToFile turn the first row
 * of a table into sorted "Name:Value" lines, and ToTable reads such lines back into a one-row
 * table of string columns. ToLog writes a timestamped line to a daily file in the folder named by
 * the LogFilePath app setting, creating that folder first if needed. The remaining members are
 * small conversions that replace empty or bad input with a default value or with null.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text;
using System.Configuration;

namespace getDocument
{
    public static class Extensions
    {
        /// <summary>
        /// Cuts the string to len characters and adds suff, and only when it is longer than len;
        /// for example "abcdef".Trim(3, "...") gives "abc...". A negative len makes Substring
        /// throw.
        /// </summary>
        public static string Trim(this string str, int len, string suff)
        {
            str = str.Length > len ? str.Substring(0, len) + suff : str;
            return str;
        }

        /// <summary>
        /// Every IsEmpty* helper reads Length, so a null string throws instead of getting the
        /// default.
        /// </summary>
        public static string IsEmptyString(this string str)
        {
            return str.Length > 0 ? str : "N.A.";
        }

        public static string IsEmptyString(this string str, string ReplaceString)
        {
            return str.Length > 0 ? str : ReplaceString;
        }
        public static string IsEmptyDecimal(this string str)
        {
            return str.Length > 0 ? str : "0.00";
        }
        public static string IsEmptyInt(this string str)
        {
            return str.Length > 0 ? str : "0";
        }
        /// <summary>
        /// Returns the Base64 text of the ASCII bytes, so characters outside ASCII come back as '?'
        /// after Decrypt. A failure such as null input is swallowed and gives an empty string.
        /// </summary>
        public static string Encrypt(this string OrignalString)
        {
            string EncryptedString = string.Empty;
            try
            {
                EncryptedString = Convert.ToBase64String(Encoding.ASCII.GetBytes(OrignalString));
            }
            catch
            {
            }
            return EncryptedString;
        }

        /// <summary>
        /// Text that is not valid Base64 makes FromBase64String throw; the catch turns this into an
        /// empty string.
        /// </summary>
        public static string Decrypt(this string EncryptedString)
        {
            string OriginalString = string.Empty;
            try
            {
                OriginalString = Encoding.ASCII.GetString(Convert.FromBase64String(EncryptedString));
            }
            catch
            {
            }
            return OriginalString;
        }

        public static object IsEmpty(this string str)
        {
            return str.Length > 0 ? str : null;
        }

        /// <summary>
        /// Text that cannot be parsed, such as "12.5", or that overflows Int32, such as
        /// "99999999999", gives 0 rather than an exception. Null passes the empty check, and
        /// Convert.ToInt32 turns it into 0.
        /// </summary>
        public static Int32 ToInt32(this string in_String)
        {
            int result;
            if (in_String != "")
            {
                try
                {
                    result = Convert.ToInt32(in_String);
                }
                catch (Exception) { result = 0; }
            }
            else
            {
                result = 0;
            }

            return result;
        }

        /// <summary>
        /// DBNull.Value converts to an empty string and so gives 0. A boxed double is rounded by
        /// Convert, so 2.7 gives 3.
        /// </summary>
        public static Int32 ToInt32(this object in_String)
        {
            int result;
            if (in_String != null)
            {
                if (Convert.ToString(in_String) != "")
                {
                    try
                    {
                        result = Convert.ToInt32(in_String);
                    }
                    catch (Exception) { result = 0; }
                }
                else
                {
                    result = 0;
                }
            }
            else
            {
                result = 0;
            }

            return result;
        }

        public static void CreateColoum(this DataSet ds, int tableIndex, string[] coloumName)
        {
            for (int i = 0; i < coloumName.Length; i++)
            {
                ds.Tables[tableIndex].Columns.Add(new DataColumn(coloumName[i], typeof(string)));
            }
        }

        public static void CreateColoum(this DataTable dt, string[] coloumName)
        {
            for (int i = 0; i < coloumName.Length; i++)
            {
                dt.Columns.Add(new DataColumn(coloumName[i], typeof(string)));
            }
        }

        /// <summary>
        /// Each entry is split at its first colon: "Amount:1:5" adds a string column "Amount" and
        /// puts "1:5" at the same index in rowValue. An entry with no colon makes Substring(0, -1)
        /// throw.
        /// </summary>
        public static void CreateColoumWithValue(this DataTable dt, string[] coloumName, out string[] rowValue)
        {
            rowValue = new string[coloumName.Length];
            for (int i = 0; i < coloumName.Length; i++)
            {
                dt.Columns.Add(new DataColumn(coloumName[i].Substring(0, coloumName[i].IndexOf(':')), typeof(string)));
                rowValue[i] = coloumName[i].Substring(coloumName[i].IndexOf(':') + 1);
            }
        }

        public static void CreateColoumWithValue(this DataSet ds, int tableIndex, string[] coloumName, out string[] rowValue)
        {
            rowValue = new string[coloumName.Length];
            for (int i = 0; i < coloumName.Length; i++)
            {
                ds.Tables[tableIndex].Columns.Add(new DataColumn(coloumName[i].Substring(0, coloumName[i].IndexOf(':')), typeof(string)));
                rowValue[i] = coloumName[i].Substring(coloumName[i].IndexOf(':') + 1);
            }
        }

        public static bool ContainColumn(this DataTable table, string columnName)
        {
            DataColumnCollection columns = table.Columns;
            if (columns.Contains(columnName))
            {
                return true;
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// The file is written fresh every time: if it already exists, it is deleted before the
        /// lines go in.
        /// </summary>
        public static void TableToFile(this DataTable dt, string FilePath)
        {
            try
            {
                if (!File.Exists(FilePath))
                {
                    File.WriteAllLines(FilePath, ToStringArray(dt), Encoding.UTF8);
                }
                else
                {
                    File.Delete(FilePath);
                    File.AppendAllLines(FilePath, ToStringArray(dt), Encoding.UTF8);
                }
            }
            catch (Exception)
            {
                throw;
            }
        }

        /// <summary>
        /// Only row 0 is read, so a table with no rows throws. A column name keeps only the text
        /// before its first '#', so a column "Amount#2" holding 5 becomes "Amount:5". The lines are
        /// then sorted with the default string comparer, so the file order does not follow the
        /// column order.
        /// </summary>
        public static string[] ToStringArray(this DataTable dt)
        {
            string[] temp = new string[dt.Columns.Count];
            for (int i = 0; i < dt.Columns.Count; i++)
            {
                temp[i] = dt.Columns[i].ColumnName.Split('#')[0].Replace("#", "") + ":" + dt.Rows[0][i].ToString();
            }
            Array.Sort(temp);
            return temp;
        }

        /// <summary>
        /// Each call adds one line, prefixed with a 12-hour timestamp, to a file named by today's
        /// date. If the LogFilePath setting is missing, .ToString() on null throws before anything
        /// is written.
        /// </summary>
        public static void ToLog(this String Content)
        {
            bool exists = System.IO.Directory.Exists(ConfigurationManager.AppSettings["LogFilePath"].ToString());
            if (!exists)
            {
                System.IO.Directory.CreateDirectory(ConfigurationManager.AppSettings["LogFilePath"].ToString());
            }

            var filePath = ConfigurationManager.AppSettings["LogFilePath"].ToString() + @"\" + DateTime.Now.ToString("yyyy_MM_dd") + ".log";
            string addDate = "[" + DateTime.Now.ToString("MM/dd/yyyy hh:mm:ss:tt") + "] ";
            if (!File.Exists(filePath))
            {
                File.WriteAllText(filePath, addDate + Content + Environment.NewLine, Encoding.UTF8);
            }
            else
            {                
                File.AppendAllText(filePath, addDate + Content + Environment.NewLine, Encoding.UTF8);
            }
        }

        /// <summary>
        /// Appends the content as it is, with no line break added, so repeated calls run on in one
        /// line unless the caller adds breaks.
        /// </summary>
        public static void ToFile(this String Content,string FilePath)
        {
            if (!File.Exists(FilePath))
            {
                File.WriteAllText(FilePath, Content, Encoding.UTF8);
            }
            else
            {
                File.AppendAllText(FilePath, Content, Encoding.UTF8);
            }
        }

        public static void ToFile(this StringBuilder Content, string FilePath)
        {
            if (!File.Exists(FilePath))
            {
                File.WriteAllText(FilePath, Content.ToString(), Encoding.UTF8);
            }
            else
            {
                File.AppendAllText(FilePath, Content.ToString(), Encoding.UTF8);
            }
        }

        /// <summary>
        /// Writes the same sorted "Name:Value" lines as the DataTable overload, replacing any
        /// existing file.
        /// </summary>
        public static void TableToFile(this DataSet ds, int tableIndex, string FilePath)
        {
            
            if (!File.Exists(FilePath))
            {
                File.WriteAllLines(FilePath, ToStringArray(ds.Tables[tableIndex]), Encoding.UTF8);
            }
            else
            {
                File.Delete(FilePath);
                File.WriteAllLines(FilePath, ToStringArray(ds.Tables[tableIndex]), Encoding.UTF8);
            }
        }  

        /// <summary>
        /// Builds one string column per "Name:Value" line, using the text before the first colon
        /// with spaces trimmed, and adds a single row of the values, which are not trimmed. A first
        /// line without a colon leaves values empty, so values.Count - 1 is -1 and the append
        /// throws. A repeated name makes Columns.Add throw.
        /// </summary>
        public static DataTable ToTable(this string[] ReadAllLines)
        {

            DataTable dt = new DataTable();
            List<string> values = new List<string>();

            for (int i = 0; i < ReadAllLines.Length; i++)
            {
                // A line without a colon goes on the value before it, which held a line break when it was written.
                if (ReadAllLines[i].IndexOf(':') < 0)
                {
                    values[values.Count - 1] += Environment.NewLine + ReadAllLines[i];
                    continue;
                }
                dt.Columns.Add(ReadAllLines[i].Substring(0, ReadAllLines[i].IndexOf(':')).Trim(), typeof(string));
                values.Add(ReadAllLines[i].Substring(ReadAllLines[i].IndexOf(':') + 1));
            }

            dt.Rows.Add(values.ToArray());
            return dt;

        }

        /// <summary>
        /// Checks by reflection for a public property of that exact, case-sensitive name on the
        /// object's runtime type; a null obj throws at GetType.
        /// </summary>
        public static bool HasProperty(this PostOrderToInvoice.SystemService.Create_Purchase_Invoice obj, string propertyName)
        {
            return obj.GetType().GetProperty(propertyName) != null;
        }

        public static bool HasProperty(this PostOrderToInvoice.SystemService.Purch_Invoice_Line obj, string propertyName)
        {
            return obj.GetType().GetProperty(propertyName) != null;
        }

        public static bool HasProperty(this PostOrderToInvoice.SystemService.PurchaseOrder obj, string propertyName)
        {
            return obj.GetType().GetProperty(propertyName) != null;
        }

        public static bool HasProperty(this PostOrderToInvoice.SystemService.Purchase_Order_Line obj, string propertyName)
        {
            return obj.GetType().GetProperty(propertyName) != null;
        }

    }
}
