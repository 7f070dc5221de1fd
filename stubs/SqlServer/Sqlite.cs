// Stand-in for SQL Server used by the project's programs and tests:
// a thin binding to the system SQLite library (Mono maps "sqlite3" to libsqlite3.so.0); one file per database.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Runtime.InteropServices;
using System.Text;

namespace SqlServer
{
    class Column
    {
        public string Name;
        public string Decl;
    }

    class Result
    {
        public List<Column> Columns = new List<Column>();
        public List<object[]> Rows = new List<object[]>();
        public int Changes;
    }

    class SqliteDb : IDisposable
    {
        const string Lib = "sqlite3";
        [DllImport(Lib)] static extern int sqlite3_open_v2(byte[] path, out IntPtr db, int flags, IntPtr vfs);
        [DllImport(Lib)] static extern int sqlite3_close_v2(IntPtr db);
        [DllImport(Lib)] static extern int sqlite3_busy_timeout(IntPtr db, int ms);
        [DllImport(Lib)] static extern IntPtr sqlite3_errmsg16(IntPtr db);
        [DllImport(Lib, CharSet = CharSet.Unicode)] static extern int sqlite3_prepare16_v2(IntPtr db, string sql, int bytes, out IntPtr stmt, IntPtr tail);
        [DllImport(Lib)] static extern int sqlite3_step(IntPtr stmt);
        [DllImport(Lib)] static extern int sqlite3_finalize(IntPtr stmt);
        [DllImport(Lib)] static extern int sqlite3_changes(IntPtr db);
        [DllImport(Lib)] static extern int sqlite3_get_autocommit(IntPtr db);
        [DllImport(Lib)] static extern int sqlite3_column_count(IntPtr stmt);
        [DllImport(Lib)] static extern IntPtr sqlite3_column_name16(IntPtr stmt, int i);
        [DllImport(Lib)] static extern IntPtr sqlite3_column_decltype16(IntPtr stmt, int i);
        [DllImport(Lib)] static extern int sqlite3_column_type(IntPtr stmt, int i);
        [DllImport(Lib)] static extern long sqlite3_column_int64(IntPtr stmt, int i);
        [DllImport(Lib)] static extern double sqlite3_column_double(IntPtr stmt, int i);
        [DllImport(Lib)] static extern IntPtr sqlite3_column_text16(IntPtr stmt, int i);
        [DllImport(Lib)] static extern IntPtr sqlite3_column_blob(IntPtr stmt, int i);
        [DllImport(Lib)] static extern int sqlite3_column_bytes(IntPtr stmt, int i);
        [DllImport(Lib)] static extern int sqlite3_column_bytes16(IntPtr stmt, int i);
        [DllImport(Lib)] static extern int sqlite3_bind_parameter_count(IntPtr stmt);
        [DllImport(Lib)] static extern IntPtr sqlite3_bind_parameter_name(IntPtr stmt, int i);
        [DllImport(Lib)] static extern int sqlite3_bind_null(IntPtr stmt, int i);
        [DllImport(Lib)] static extern int sqlite3_bind_int64(IntPtr stmt, int i, long v);
        [DllImport(Lib)] static extern int sqlite3_bind_double(IntPtr stmt, int i, double v);
        [DllImport(Lib, CharSet = CharSet.Unicode)] static extern int sqlite3_bind_text16(IntPtr stmt, int i, string v, int bytes, IntPtr destructor);
        [DllImport(Lib)] static extern int sqlite3_bind_blob(IntPtr stmt, int i, byte[] v, int bytes, IntPtr destructor);

        static readonly IntPtr Transient = new IntPtr(-1);
        IntPtr db;

        public SqliteDb(string path)
        {
            // SQLITE_OPEN_READWRITE | SQLITE_OPEN_CREATE
            if (sqlite3_open_v2(Encoding.UTF8.GetBytes(path + "\0"), out db, 0x2 | 0x4, IntPtr.Zero) != 0)
                throw new Exception("Cannot open database file " + path);
            // A statement that finds the database locked by another connection retries for up to
            // ten seconds and then fails with SQLite's busy error, whereas SQL Server by default
            // waits for a lock without limit.
            sqlite3_busy_timeout(db, 10000);
        }

        public bool InTransaction => sqlite3_get_autocommit(db) == 0;

        public void Exec(string sql) => Run(sql, null, false);

        // Runs one statement; params are looked up by their name in the statement (e.g. "@EntryNo").
        public Result Run(string sql, Func<string, object> param, bool metadataOnly)
        {
            var r = new Result();
            IntPtr st;
            // Only the first statement in sql is compiled and any text after it is ignored, unlike
            // SQL Server, which runs every statement of a batch.
            if (sqlite3_prepare16_v2(db, sql, -1, out st, IntPtr.Zero) != 0) throw Error();
            if (st == IntPtr.Zero) return r;
            try
            {
                int n = sqlite3_column_count(st);
                for (int i = 0; i < n; i++)
                    r.Columns.Add(new Column { Name = Marshal.PtrToStringUni(sqlite3_column_name16(st, i)), Decl = Marshal.PtrToStringUni(sqlite3_column_decltype16(st, i)) });
                for (int i = 1; i <= sqlite3_bind_parameter_count(st); i++)
                    Bind(st, i, param(Marshal.PtrToStringAnsi(sqlite3_bind_parameter_name(st, i))));
                if (metadataOnly) return r;
                int rc;
                while ((rc = sqlite3_step(st)) == 100)
                {
                    var row = new object[n];
                    for (int i = 0; i < n; i++) row[i] = Value(st, i);
                    r.Rows.Add(row);
                }
                if (rc != 101) throw Error();
                r.Changes = sqlite3_changes(db);
                return r;
            }
            finally { sqlite3_finalize(st); }
        }

        static object Value(IntPtr st, int i)
        {
            switch (sqlite3_column_type(st, i))
            {
                case 1: return sqlite3_column_int64(st, i);
                case 2: return sqlite3_column_double(st, i);
                case 3: var p = sqlite3_column_text16(st, i); return Marshal.PtrToStringUni(p, sqlite3_column_bytes16(st, i) / 2);
                case 4:
                    var b = new byte[sqlite3_column_bytes(st, i)];
                    if (b.Length > 0) Marshal.Copy(sqlite3_column_blob(st, i), b, 0, b.Length);
                    return b;
                default: return null;
            }
        }

        static void Bind(IntPtr st, int i, object v)
        {
            if (v == null) sqlite3_bind_null(st, i);
            else if (v is string s) sqlite3_bind_text16(st, i, s, s.Length * 2, Transient);
            else if (v is byte[] b) sqlite3_bind_blob(st, i, b, b.Length, Transient);
            else if (v is bool f) sqlite3_bind_int64(st, i, f ? 1 : 0);
            else if (v is double || v is float || v is decimal) sqlite3_bind_double(st, i, Convert.ToDouble(v, CultureInfo.InvariantCulture));
            else if (v is DateTime d) Bind(st, i, d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture));
            else if (v is Guid g) Bind(st, i, g.ToString());
            else sqlite3_bind_int64(st, i, Convert.ToInt64(v, CultureInfo.InvariantCulture));
        }

        Exception Error() => new Exception(Marshal.PtrToStringUni(sqlite3_errmsg16(db)));

        public void Dispose()
        {
            if (db != IntPtr.Zero) sqlite3_close_v2(db);
            db = IntPtr.Zero;
        }
    }
}
