// Stands in for DAO's TableDefs, TableDef, Fields and Field (COM over the Jet engine); tables are SQLite tables.
using System;
using System.Collections.Generic;
using System.Linq;

namespace DAO
{
    public class TableDefs
    {
        readonly Database _db;

        internal TableDefs(Database db) { _db = db; }

        public int Count => _db.TableNames().Count;

        public TableDef this[object Item]
        {
            get
            {
                var names = _db.TableNames();
                string name = Item is string s
                    ? names.FirstOrDefault(n => string.Equals(n, s, StringComparison.OrdinalIgnoreCase))
                    : names.ElementAtOrDefault(Convert.ToInt32(Item));
                if (name == null) throw Jet.Error(3265, "Item not found in this collection.");
                return new TableDef(name) { Db = _db };
            }
        }

        public void Append(object Object)
        {
            var td = (TableDef)Object;
            if (td.Db != null || _db.TableExists(td.Name)) throw Jet.Error(3010, "Table '" + td.Name + "' already exists.");
            if (td.NewFields.Count == 0) throw Jet.Error(3264, "No field defined--cannot append TableDef or Index.");
            _db.Run("CREATE TABLE [" + td.Name + "] (" + string.Join(", ", td.NewFields.Select(f => Jet.ColumnDefinition(f.Name, f.FieldType, f.Size))) + ")");
            td.Db = _db;
            if (!string.IsNullOrEmpty(td.NewValidationText)) _db.SetValidationText(td.Name, "", td.NewValidationText);
            foreach (var f in td.NewFields)
            {
                if (!string.IsNullOrEmpty(f.NewValidationText)) _db.SetValidationText(td.Name, f.Name, f.NewValidationText);
                f.Table = td;
            }
            td.NewFields.Clear();
        }

        public void Delete(string Name)
        {
            var td = this[Name];
            _db.Run("DROP TABLE [" + td.Name + "]");
            _db.DeleteValidationText(td.Name, null);
        }
    }

    public class TableDef
    {
        internal Database Db;
        internal readonly List<Field> NewFields = new List<Field>();
        internal string NewValidationText;
        string _name;

        internal TableDef(string name) { _name = name; }

        public string Name
        {
            get => _name;
            set
            {
                if (Db != null)
                {
                    Db.Run("ALTER TABLE [" + _name + "] RENAME TO [" + value + "]");
                    Db.RenameTableValidationTexts(_name, value);
                }
                _name = value;
            }
        }

        public string ValidationText
        {
            get => Db == null ? NewValidationText ?? "" : Db.GetValidationText(_name, "");
            set { if (Db == null) NewValidationText = value; else Db.SetValidationText(_name, "", value); }
        }

        public Fields Fields => Db == null
            ? new Fields(this, NewFields)
            : new Fields(this, Db.Columns(_name).Select(c => new Field(c.Key, c.Value) { Table = this }).ToList());

        public Field CreateField(string Name, DataTypeEnum Type, int Size = 0)
        {
            if (Type == DataTypeEnum.dbText && Size == 0) Size = 255;
            return new Field(Name, Type, Size);
        }
    }

    public class Fields
    {
        readonly TableDef _table;
        readonly Recordset _recordset;
        readonly List<Field> _fields;

        internal Fields(TableDef table, List<Field> fields) { _table = table; _fields = fields; }

        internal Fields(Recordset recordset, List<Field> fields) { _recordset = recordset; _fields = fields; }

        public int Count => _fields.Count;

        public Field this[object Item]
        {
            get
            {
                Field f = Item is string s
                    ? _fields.FirstOrDefault(x => string.Equals(x.Name, s, StringComparison.OrdinalIgnoreCase))
                    : _fields.ElementAtOrDefault(Convert.ToInt32(Item));
                return f ?? throw Jet.Error(3265, "Item not found in this collection.");
            }
        }

        public void Append(object Object)
        {
            var f = (Field)Object;
            if (_table == null) throw Jet.Error(3219, "Invalid operation.");
            if (_fields.Any(x => string.Equals(x.Name, f.Name, StringComparison.OrdinalIgnoreCase))) throw Jet.Error(3191, "Cannot define field '" + f.Name + "' more than once.");
            if (_table.Db == null) { _table.NewFields.Add(f); return; }
            _table.Db.Run("ALTER TABLE [" + _table.Name + "] ADD COLUMN " + Jet.ColumnDefinition(f.Name, f.FieldType, f.Size));
            f.Table = _table;
            if (!string.IsNullOrEmpty(f.NewValidationText)) _table.Db.SetValidationText(_table.Name, f.Name, f.NewValidationText);
        }

        public void Delete(string Name)
        {
            var f = this[Name];
            if (_table == null) throw Jet.Error(3219, "Invalid operation.");
            if (_table.Db == null) { _table.NewFields.Remove(f); return; }
            _table.Db.Run("ALTER TABLE [" + _table.Name + "] DROP COLUMN [" + f.Name + "]");
            _table.Db.DeleteValidationText(_table.Name, f.Name);
        }
    }

    // A field of a TableDef (its definition) or of a Recordset (the current record's value).
    public class Field
    {
        internal TableDef Table;
        internal Recordset Recordset;
        internal int Ordinal;
        internal DataTypeEnum? JetType;
        internal string NewValidationText;
        string _name;

        internal Field(string name, DataTypeEnum type, int size) { _name = name; JetType = type; Size = size; }

        internal Field(string name, string declaredType)
        {
            _name = name;
            JetType = Jet.TypeOf(declaredType, out int size);
            Size = size;
        }

        internal DataTypeEnum FieldType => JetType ?? DataTypeEnum.dbText;

        public string Name
        {
            get => _name;
            set
            {
                if (Table?.Db != null)
                {
                    Table.Db.Run("ALTER TABLE [" + Table.Name + "] RENAME COLUMN [" + _name + "] TO [" + value + "]");
                    Table.Db.RenameValidationText(Table.Name, _name, Table.Name, value);
                }
                _name = value;
            }
        }

        public short Type => (short)FieldType;

        public int Size { get; }

        public string ValidationText
        {
            get => Table?.Db == null ? NewValidationText ?? "" : Table.Db.GetValidationText(Table.Name, _name);
            set { if (Table?.Db == null) NewValidationText = value; else Table.Db.SetValidationText(Table.Name, _name, value); }
        }

        public object Value
        {
            get => Recordset != null ? Recordset.GetValue(Ordinal) : throw Jet.Error(3219, "Invalid operation.");
            set
            {
                if (Recordset == null) throw Jet.Error(3219, "Invalid operation.");
                object stored = Jet.ToStore(value, JetType);
                if (JetType == DataTypeEnum.dbText && stored is string s && s.Length > Size)
                    throw Jet.Error(3163, "The field is too small to accept the amount of data you attempted to add. Try inserting or pasting less data.");
                Recordset.SetValue(Ordinal, stored);
            }
        }
    }
}
