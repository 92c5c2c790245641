// Stand-in for ADOX (ADO Extensions for DDL), the members the program calls.
// A plain in-memory catalog: its tables, columns, keys and properties are only the ones code adds.
// It reads nothing from a database, since the ADODB connection it would use cannot open here.
using System;
using System.Collections.Generic;

namespace ADOX
{
    public enum DataTypeEnum
    {
        adEmpty = 0, adSmallInt = 2, adInteger = 3, adSingle = 4, adDouble = 5, adCurrency = 6, adDate = 7,
        adBoolean = 11, adDecimal = 14, adUnsignedTinyInt = 17, adGUID = 72, adNumeric = 131,
        adVarWChar = 202, adLongVarWChar = 203, adVarBinary = 204, adLongVarBinary = 205, adWChar = 130
    }

    public enum KeyTypeEnum { adKeyPrimary = 1, adKeyForeign = 2, adKeyUnique = 3 }

    public enum RuleEnum { adRINone = 0, adRICascade = 1, adRISetNull = 2, adRISetDefault = 3 }

    public class Property
    {
        public string Name { get; set; }
        public object Value { get; set; }
    }

    public class Properties : List<Property>
    {
        /// <summary>
        /// A name that is not in the list adds a new empty Property and returns it, so a lookup
        /// never fails in this stub, unlike ADOX, which raises an error for an unknown item.
        /// </summary>
        public Property this[string name]
        {
            get
            {
                foreach (Property p in this)
                    if (string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase)) return p;
                Property nou = new Property { Name = name };
                Add(nou);
                return nou;
            }
        }
    }

    public class Column
    {
        public string Name { get; set; }
        public DataTypeEnum Type { get; set; }
        public int DefinedSize { get; set; }
        public string RelatedColumn { get; set; }
        public Properties Properties { get; } = new Properties();
    }

    public class Columns : List<Column>
    {
        public void Append(object Item, DataTypeEnum Type = DataTypeEnum.adVarWChar, int DefinedSize = 0)
        {
            Column c = Item as Column ?? new Column { Name = Convert.ToString(Item), Type = Type, DefinedSize = DefinedSize };
            Add(c);
        }
    }

    public class Key
    {
        public string Name { get; set; }
        public KeyTypeEnum Type { get; set; }
        public string RelatedTable { get; set; }
        public RuleEnum UpdateRule { get; set; }
        public RuleEnum DeleteRule { get; set; }
        public Columns Columns { get; } = new Columns();
    }

    public class Keys : List<Key> { }

    public class Table
    {
        public string Name { get; set; }
        /// <summary>
        /// Type is a settable string here that starts as "TABLE"; in ADOX it is read-only and
        /// reports the table's real kind.
        /// </summary>
        public string Type { get; set; } = "TABLE";
        public Catalog ParentCatalog { get; set; }
        public Columns Columns { get; } = new Columns();
        public Keys Keys { get; } = new Keys();
        public Properties Properties { get; } = new Properties();
    }

    public class TableClass : Table { }

    public class Tables : List<Table>
    {
        public void Append(object Item)
        {
            Table t = Item as Table ?? new Table { Name = Convert.ToString(Item) };
            Add(t);
        }

        public Table this[string name]
        {
            get
            {
                foreach (Table t in this)
                    if (string.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase)) return t;
                throw new ArgumentException("ADOX: no table " + name);
            }
        }
    }

    public class Catalog
    {
        public object ActiveConnection { get; set; }
        public Tables Tables { get; } = new Tables();
    }
}
