// Stand-in for CSLA 1.x Data.SafeDataReader: reads through an IDataReader and gives the type's
// empty value (0, "", False, MinValue) where the column holds DBNull.
using System;
using System.Data;

namespace CSLA.Data
{
    public class SafeDataReader
    {
        private readonly IDataReader _reader;

        public SafeDataReader(IDataReader dataReader)
        {
            _reader = dataReader;
        }

        public bool Read() { return _reader.Read(); }

        public void Close() { _reader.Close(); }

        public string GetString(int i) { return _reader.IsDBNull(i) ? string.Empty : _reader.GetString(i); }

        public int GetInt32(int i) { return _reader.IsDBNull(i) ? 0 : Convert.ToInt32(_reader.GetValue(i)); }

        public short GetInt16(int i) { return _reader.IsDBNull(i) ? (short)0 : Convert.ToInt16(_reader.GetValue(i)); }

        public decimal GetDecimal(int i) { return _reader.IsDBNull(i) ? 0m : Convert.ToDecimal(_reader.GetValue(i)); }

        public bool GetBoolean(int i) { return !_reader.IsDBNull(i) && _reader.GetBoolean(i); }

        public DateTime GetDateTime(int i) { return _reader.IsDBNull(i) ? DateTime.MinValue : _reader.GetDateTime(i); }
    }
}
