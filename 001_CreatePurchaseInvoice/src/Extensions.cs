using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text;

namespace CreatePurchaseInvoice
{
    public static class Extensions
    {
        #region String Extensions
        #region Trim
        /// <summary>
        /// Return Trim String.
        /// </summary>
        /// <param name="str">Enter String</param>
        /// <param name="len">Enter Length</param>
        /// <param name="suff">String</param>
        /// <returns></returns>
        public static string Trim(this string str, int len, string suff)
        {
            str = str.Length > len ? str.Substring(0, len) + suff : str;
            return str;
        }
        #endregion

        #region IsEmpty
        /// <summary>
        /// Check String is empty if empty then return "N.A." string
        /// </summary>
        /// <param name="str"></param>
        /// <returns></returns>
        public static string IsEmptyString(this string str)
        {
            return str.Length > 0 ? str : "N.A.";
        }

        /// <summary>
        /// Check String is empty if empty then return ReplaceString
        /// </summary>
        /// <param name="str"></param>
        /// <param name="ReplaceString"></param>
        /// <returns></returns>
        public static string IsEmptyString(this string str, string ReplaceString)
        {
            return str.Length > 0 ? str : ReplaceString;
        }

        /// <summary>
        /// Check String is empty if empty then return "0.00" string
        /// </summary>
        /// <param name="str"></param>
        /// <returns></returns>
        public static string IsEmptyDecimal(this string str)
        {
            return str.Length > 0 ? str : "0.00";
        }

        /// <summary>
        /// Check String is empty if empty then return "0" string
        /// </summary>
        /// <param name="str"></param>
        /// <returns></returns>
        public static string IsEmptyInt(this string str)
        {
            return str.Length > 0 ? str : "0";
        }
        #endregion

        #region Encrypt / Decrypt
        /// <summary>
        /// Convert orignal string to Base64 encoded string
        /// </summary>
        /// <param name="OrignalString"></param>
        /// <returns></returns>
        public static string Encrypt(this string OrignalString)
        {
            string EncryptedString = string.Empty;
            try
            {
                EncryptedString = Convert.ToBase64String(Encoding.ASCII.GetBytes(OrignalString));
            }
            catch { }
            return EncryptedString;
        }

        /// <summary>
        /// Convert Base64 encoded string to get orignal string
        /// </summary>
        /// <param name="EncryptedString"></param>
        /// <returns></returns>
        public static string Decrypt(this string EncryptedString)
        {
            string OrignalString = string.Empty;
            try
            {
                OrignalString = Encoding.ASCII.GetString(Convert.FromBase64String(EncryptedString));
            }
            catch { }
            return OrignalString;
        }

        /// <summary>
        /// Return object if string is not empty else null
        /// </summary>
        /// <param name="str"></param>
        public static object IsEmpty(this string str)
        {
            return str.Length > 0 ? str : null;
        }
        #endregion

        #region Conver to Numeric
        /// <summary>
        /// Convert String to Int32 Value
        /// </summary>
        /// <param name="in_String"></param>
        /// <returns></returns>
        public static int ToInt32(this string in_String)
        {
            int st = 0;
            if (in_String != "")
            {
                try
                {
                    st = Convert.ToInt32(in_String);
                }
                catch (Exception)
                {
                    st = 0;
                }
            }
            else
            {
                st = 0;
            }
            return st;
        }
        /// <summary>
        /// Convert Object to Int32 Value
        /// </summary>
        /// <param name="in_String"></param>
        /// <returns></returns>
        public static int ToInt32(this object in_String)
        {
            int st = 0;
            if (in_String != null)
            {
                if (Convert.ToString(in_String) != "")
                {
                    try
                    {
                        st = Convert.ToInt32(in_String);
                    }
                    catch (Exception)
                    {
                        st = 0;
                    }
                }
                else
                {
                    st = 0;
                }
            }
            else
            {
                st = 0;
            }
            return st;
        }
        #endregion
        #endregion 

        #region Create DataTable
        /// <summary>
        /// Helper method to create columns with column name text.
        /// </summary>
        /// <param name="ds"></param>
        /// <param name="tableIndex"></param>
        /// <param name="coloumName"></param>
        public static void CreateColoum(this DataSet ds, int tableIndex, string[] coloumName)
        {
            for (int i = 0; i < coloumName.Length; i++)
            {
                ds.Tables[tableIndex].Columns.Add(new DataColumn(coloumName[i], typeof(string)));
            }
        }

        /// <summary>
        /// Helper method to create columns with column name text.
        /// </summary>
        /// <param name="dt"></param>
        /// <param name="coloumName"></param>
        public static void CreateColoum(this DataTable dt, string[] coloumName)
        {
            for (int i = 0; i < coloumName.Length; i++)
            {
                dt.Columns.Add(new DataColumn(coloumName[i], typeof(string)));
            }
        }

        /// <summary>
        /// Helper method to create columns with value type text.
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

        /// <summary>
        /// Helper method to create columns with value type text.
        /// </summary>
        public static void CreateColoumWithValue(this DataSet ds, int tableIndex, string[] coloumName, out string[] rowValue)
        {
            rowValue = new string[coloumName.Length];
            for (int i = 0; i < coloumName.Length; i++)
            {
                ds.Tables[tableIndex].Columns.Add(new DataColumn(coloumName[i].Substring(0, coloumName[i].IndexOf(':')), typeof(string)));
                rowValue[i] = coloumName[i].Substring(coloumName[i].IndexOf(':') + 1);
            }
        }
        #endregion

        #region Convert Table Values To File
        /// <summary>
        /// Convert Specified table's value to file.
        /// </summary>
        /// <param name="dt"></param>
        /// <param name="FilePath"></param>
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
        /// Convert first row of specified table to sorted "column:value" lines.
        /// </summary>
        /// <param name="dt"></param>
        public static string[] ToStringArray(this DataTable dt)
        {
            string[] TableValues = new string[dt.Columns.Count];
            for (int column = 0; column < dt.Columns.Count; column++)
            {
                TableValues[column] = dt.Columns[column].ColumnName.Split('#')[0].Replace("#", "") + ":" + dt.Rows[0][column].ToString();
            }
            Array.Sort(TableValues);
            return TableValues;
        }
        #endregion

        #region Log File
        /// <summary>
        /// Helper method for logging.
        /// </summary>
        /// <param name="Content"></param>
        public static void ToLog(this string Content)
        {
            string logpath = System.Configuration.ConfigurationManager.AppSettings["LogFilePath"].ToString() + "\\" + DateTime.Now.ToString("yyyy_MM_dd") + ".log";
            string addDate = "[" + DateTime.Now.ToString("MM/dd/yyyy hh:mm:ss:tt") + "] ";
            if (!File.Exists(logpath))
            {
                File.WriteAllText(logpath, addDate + Content + Environment.NewLine, Encoding.UTF8);
            }
            else
            {
                File.AppendAllText(logpath, addDate + Content + Environment.NewLine, Encoding.UTF8);
            }
        }

        /// <summary>
        /// Helper method to append string to file
        /// </summary>
        /// <param name="Content"></param>
        /// <param name="FilePath"></param>
        public static void ToFile(this string Content, string FilePath)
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

        /// <summary>
        /// Helper method to append string builder to file
        /// </summary>
        /// <param name="Content"></param>
        /// <param name="FilePath"></param>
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
        #endregion

        #region Convert File value to Table
        /// <summary>
        /// Write specified table of the data set to file
        /// </summary>
        /// <param name="ds"></param>
        /// <param name="tableIndex"></param>
        /// <param name="FilePath"></param>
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
        /// Convert file string value to Table
        /// </summary>
        /// <param name="ReadAllLines"></param>
        /// <returns></returns>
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
        /// Check whether the table contains the specified column
        /// </summary>
        /// <param name="table"></param>
        /// <param name="columnName"></param>
        public static bool ContainColumn(this DataTable table, string columnName)
        {
            DataColumnCollection columns = table.Columns;
            if (columns.Contains(columnName))
                return true;
            else
                return false;
        }
        #endregion

        #region Check Object Property
        public static bool HasProperty(this PurchaseInvoice.Create_Purchase_Invoice obj, string propertyName)
        {
            return obj.GetType().GetProperty(propertyName) != null;
        }
        public static bool HasProperty(this PurchaseInvoice.Purch_Invoice_Line obj, string propertyName)
        {
            return obj.GetType().GetProperty(propertyName) != null;
        }
        #endregion
    }
}
