// Stands in for DAO's Recordset and QueryDef (COM over the Jet engine): rows are read from SQLite, edits written back by rowid.
using System;
using System.Collections.Generic;
using System.Linq;

namespace DAO
{
    public class Recordset
    {
        readonly Database _db;
        readonly string _table;          // the one table a SELECT reads, whose rows can be edited; null otherwise
        readonly bool _tableType;        // opened by table name: RecordCount is known at once
        readonly List<Field> _fields = new List<Field>();
        readonly List<object[]> _rows = new List<object[]>();   // stored values, then the rowid
        int _position, _visited;
        bool _bof, _eof, _deleted;
        int _editMode;                   // 0 none, 1 Edit, 2 AddNew
        object[] _buffer;
        bool[] _changed;

        internal Recordset(Database db, string sql, Parameters parameters, bool tableType)
        {
            _db = db;
            _tableType = tableType;
            using (var cmd = JetSql.Command(db, sql, parameters, out _table))
            using (var reader = Jet.Run(() => cmd.ExecuteReader()))
            {
                int first = _table == null ? 0 : 1;
                for (int i = first; i < reader.FieldCount; i++)
                    _fields.Add(new Field(reader.GetName(i), reader.GetDataTypeName(i)) { Recordset = this, Ordinal = i - first });
                while (reader.Read())
                {
                    var row = new object[_fields.Count + 1];
                    for (int i = first; i < reader.FieldCount; i++) row[i - first] = Read(reader, i);
                    row[_fields.Count] = first == 1 ? reader.GetValue(0) : null;
                    _rows.Add(row);
                }
            }
            _bof = _eof = _rows.Count == 0;
            _visited = _rows.Count == 0 ? 0 : 1;
        }

        // The stored value; a date kept as text that isn't in ISO form is handed over as the text.
        static object Read(Mono.Data.Sqlite.SqliteDataReader reader, int i)
        {
            if (reader.IsDBNull(i)) return DBNull.Value;
            try { return reader.GetValue(i); }
            catch (FormatException) { return reader.GetString(i); }
        }

        public Fields Fields => new Fields(this, _fields);

        public object this[object Item]
        {
            get => Fields[Item].Value;
            set => Fields[Item].Value = value;
        }

        public bool EOF => _eof;

        public bool BOF => _bof;

        // A dynaset counts the records visited so far (all of them after MoveLast); a table-type recordset knows them all.
        public int RecordCount => _tableType ? _rows.Count : Math.Min(_visited, _rows.Count);

        public void MoveFirst()
        {
            if (_rows.Count == 0) throw NoCurrentRecord();
            Go(0);
        }

        public void MoveLast()
        {
            if (_rows.Count == 0) throw NoCurrentRecord();
            Go(_rows.Count - 1);
            _visited = _rows.Count;
        }

        public void MoveNext()
        {
            if (_eof) throw NoCurrentRecord();
            int next = _deleted ? _position : _position + 1;
            if (next >= _rows.Count) { _editMode = 0; _deleted = false; _bof = false; _eof = true; _position = _rows.Count; }
            else Go(next);
        }

        public void MovePrevious()
        {
            if (_bof) throw NoCurrentRecord();
            int previous = _position - 1;
            if (previous < 0) { _editMode = 0; _deleted = false; _eof = false; _bof = true; _position = -1; }
            else Go(previous);
        }

        void Go(int position)
        {
            _editMode = 0;
            _deleted = false;
            _bof = _eof = false;
            _position = position;
            _visited = Math.Max(_visited, position + 1);
        }

        public void AddNew()
        {
            if (_table == null) throw ReadOnly();
            _buffer = _fields.Select(f => f.JetType == DataTypeEnum.dbBoolean ? (object)0L : DBNull.Value).Append(DBNull.Value).ToArray();   // a Yes/No field is never Null
            _changed = new bool[_fields.Count];
            _editMode = 2;
        }

        public void Edit()
        {
            if (_table == null) throw ReadOnly();
            _buffer = (object[])Current().Clone();
            _changed = new bool[_fields.Count];
            _editMode = 1;
        }

        public void Update(int UpdateType = 1, bool Force = false)
        {
            if (_editMode == 0) throw Jet.Error(3020, "Update or CancelUpdate without AddNew or Edit.");
            var columns = Enumerable.Range(0, _fields.Count).Where(i => _changed[i]).ToList();
            var values = columns.Select(i => _buffer[i]).ToList();
            if (_editMode == 2)
            {
                string sql = columns.Count == 0
                    ? "INSERT INTO [" + _table + "] DEFAULT VALUES"
                    : "INSERT INTO [" + _table + "] (" + string.Join(", ", columns.Select(i => "[" + _fields[i].Name + "]")) + ") VALUES (" + string.Join(", ", columns.Select((c, n) => "@v" + n)) + ")";
                _db.Run(sql, values.ToArray());
                // The new row as saved, the table's defaults included.
                using (var cmd = _db.Command("SELECT " + string.Join(", ", _fields.Select(f => "[" + f.Name + "]")) + ", rowid FROM [" + _table + "] WHERE rowid = last_insert_rowid()"))
                using (var reader = cmd.ExecuteReader())
                {
                    reader.Read();
                    _rows.Add(Enumerable.Range(0, _fields.Count + 1).Select(i => Read(reader, i)).ToArray());
                }
                _visited++;
            }
            else if (columns.Count > 0)
            {
                values.Add(_buffer[_fields.Count]);
                _db.Run("UPDATE [" + _table + "] SET " + string.Join(", ", columns.Select((c, n) => "[" + _fields[c].Name + "] = @v" + n)) + " WHERE rowid = @v" + columns.Count, values.ToArray());
                _rows[_position] = (object[])_buffer.Clone();
            }
            _editMode = 0;
        }

        public void Delete()
        {
            if (_table == null) throw ReadOnly();
            var row = Current();
            _db.Run("DELETE FROM [" + _table + "] WHERE rowid = @v0", row[_fields.Count]);
            _rows.RemoveAt(_position);
            _visited = Math.Max(0, _visited - 1);
            _deleted = true;
        }

        public void Close()
        {
            _rows.Clear();
            _editMode = 0;
            _bof = _eof = true;
        }

        internal object GetValue(int ordinal)
        {
            var values = _editMode != 0 ? _buffer : Current();
            return Jet.FromStore(values[ordinal], _fields[ordinal].JetType);
        }

        internal void SetValue(int ordinal, object stored)
        {
            if (_editMode == 0) throw Jet.Error(3020, "Update or CancelUpdate without AddNew or Edit.");
            _buffer[ordinal] = stored;
            _changed[ordinal] = true;
        }

        object[] Current()
        {
            if (_deleted) throw Jet.Error(3167, "Record is deleted.");
            if (_bof || _eof || _position < 0 || _position >= _rows.Count) throw NoCurrentRecord();
            return _rows[_position];
        }

        static Exception NoCurrentRecord() => Jet.Error(3021, "No current record.");

        static Exception ReadOnly() => Jet.Error(3027, "Cannot update. Database or object is read-only.");
    }

    public class QueryDef
    {
        readonly Database _db;

        internal QueryDef(Database db, string sql)
        {
            _db = db;
            SQL = sql;
            Parameters = new Parameters(JetSql.DeclaredParameters(sql));
        }

        internal string SQL { get; }

        public Parameters Parameters { get; }

        public Recordset OpenRecordset(object Type = null, object Options = null, object LockEdit = null) => new Recordset(_db, SQL, Parameters, false);

        public void Execute(object Options = null) => _db.ExecuteQuery(SQL, Parameters);

        public void Close()
        {
        }
    }

    public class Parameters
    {
        readonly List<Parameter> _parameters;

        internal Parameters(List<Parameter> parameters) { _parameters = parameters; }

        public Parameter this[object Item]
        {
            get
            {
                Parameter p = Item is string s
                    ? _parameters.FirstOrDefault(x => string.Equals(x.Name, s, StringComparison.OrdinalIgnoreCase))
                    : _parameters.ElementAtOrDefault(Convert.ToInt32(Item));
                return p ?? throw Jet.Error(3265, "Item not found in this collection.");
            }
        }

        internal Parameter Find(string name) => _parameters.FirstOrDefault(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
    }

    public class Parameter
    {
        internal Parameter(string name, DataTypeEnum? type) { Name = name; JetType = type; }

        internal DataTypeEnum? JetType { get; }

        public string Name { get; }

        public object Value { get; set; }
    }
}
