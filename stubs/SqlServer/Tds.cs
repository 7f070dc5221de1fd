// Stand-in for SQL Server used by the project's programs and tests:
// TDS packets (reading a client message, writing a server response) and the tokens of a response.
using System;
using System.IO;
using System.Text;

namespace SqlServer
{
    static class Tds
    {
        // Reads one client message (all packets up to end-of-message); false when the client has gone.
        public static bool Read(Stream s, out int type, out int status, out byte[] payload)
        {
            var all = new MemoryStream();
            type = status = 0;
            payload = null;
            do
            {
                var h = ReadExactly(s, 8);
                if (h == null) return false;
                type = h[0];
                status |= h[1];
                int len = (h[2] << 8) | h[3];
                var body = ReadExactly(s, len - 8);
                if (body == null) return false;
                all.Write(body, 0, body.Length);
                if ((h[1] & 1) != 0) break;
            } while (true);
            payload = all.ToArray();
            return true;
        }

        static byte[] ReadExactly(Stream s, int n)
        {
            var b = new byte[n];
            for (int got = 0; got < n;)
            {
                int k = s.Read(b, got, n - got);
                if (k <= 0) return null;
                got += k;
            }
            return b;
        }
    }

    class TdsOut
    {
        readonly MemoryStream ms = new MemoryStream();
        public readonly BinaryWriter W;

        public TdsOut() { W = new BinaryWriter(ms); }

        public void B(int v) => W.Write((byte)v);
        public void U16(int v) => W.Write((ushort)v);
        public void I32(int v) => W.Write(v);
        public void I64(long v) => W.Write(v);
        public void Bytes(byte[] b) => W.Write(b);
        public void BVarChar(string s) { B(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
        public void UsVarChar(string s) { U16(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }

        public void Done(int token, int status, int curCmd, long count)
        {
            B(token); U16(status); U16(curCmd); I64(count);
        }

        public void Error(int number, int cls, string msg)
        {
            B(0xAA);
            U16(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + 1 + 4);
            // The state is always 1, the server and procedure names are empty and the line number
            // is 1, whereas SQL Server sends the error's real state, its own name and the line of
            // the batch that failed.
            I32(number); B(1); B(cls);
            UsVarChar(msg); BVarChar(""); BVarChar(""); I32(1);
        }

        public void EnvChange(int type, string newValue, string oldValue)
        {
            B(0xE3); U16(3 + (newValue.Length + oldValue.Length) * 2);
            B(type); BVarChar(newValue); BVarChar(oldValue);
        }

        public void EnvChange(int type, byte[] newValue, byte[] oldValue)
        {
            B(0xE3); U16(3 + newValue.Length + oldValue.Length);
            B(type); B(newValue.Length); Bytes(newValue); B(oldValue.Length); Bytes(oldValue);
        }

        public bool Empty => ms.Length == 0;

        // Sends everything written as a tabular response (type 4), split into packets of packetSize.
        public void Send(Stream s, int spid, int packetSize)
        {
            var data = ms.ToArray();
            int chunk = packetSize - 8, id = 1;
            for (int at = 0; at == 0 || at < data.Length; at += chunk)
            {
                int n = Math.Min(chunk, data.Length - at);
                bool last = at + n >= data.Length;
                var p = new byte[n + 8];
                p[0] = 4; p[1] = (byte)(last ? 1 : 0);
                p[2] = (byte)((n + 8) >> 8); p[3] = (byte)(n + 8);
                p[4] = (byte)(spid >> 8); p[5] = (byte)spid; p[6] = (byte)id++;
                Buffer.BlockCopy(data, at, p, 8, n);
                s.Write(p, 0, p.Length);
                if (last) break;
            }
            s.Flush();
            ms.SetLength(0);
        }
    }
}
