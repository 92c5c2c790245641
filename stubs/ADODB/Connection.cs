// Stand-in for ADODB (ActiveX Data Objects), the members the program calls.
// The program opens Access/Excel files through the Jet/ACE OLE DB providers, which do not exist here:
// Open throws NotSupportedException, as System.Data.OleDb does under Mono, and the job stops there.
using System;

namespace ADODB
{
    public enum ObjectStateEnum { adStateClosed = 0, adStateOpen = 1 }

    public enum SchemaEnum { adSchemaColumns = 4, adSchemaTables = 20 }

    public class Connection
    {
        public string ConnectionString { get; set; }

        public int State { get; private set; }

        public void Open(string ConnectionString = "", string UserID = "", string Password = "", int Options = -1)
        {
            if (!string.IsNullOrEmpty(ConnectionString)) this.ConnectionString = ConnectionString;
            throw new NotSupportedException("ADODB: no OLE DB provider is available here (" + this.ConnectionString + ").");
        }

        public Recordset OpenSchema(SchemaEnum Schema, object Restrictions = null, object SchemaID = null)
        {
            if (State != (int)ObjectStateEnum.adStateOpen) throw new InvalidOperationException("ADODB: the connection is closed.");
            return new Recordset();
        }

        public void Close() { State = (int)ObjectStateEnum.adStateClosed; }
    }

    public class Field
    {
        public string Name { get; set; }
        public object Value { get; set; }
    }

    public class Fields : System.Collections.Generic.List<Field> { }

    public class Recordset
    {
        private readonly Fields _fields = new Fields();

        public int RecordCount { get { return 0; } }

        public Fields Fields { get { return _fields; } }

        public object GetRows(int Rows = -1, object Start = null, object Fields = null)
        {
            return new object[1, 0];
        }
    }
}
