// Stands in for DAO's DBEngine, Workspace and Database (COM over the Jet engine); the files are SQLite databases.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using Microsoft.VisualBasic.CompilerServices;
using Mono.Data.Sqlite;

namespace DAO
{
    public enum DataTypeEnum { dbBoolean = 1, dbInteger = 3, dbLong = 4, dbDouble = 7, dbDate = 8, dbText = 10, dbMemo = 12 }

    public enum DatabaseTypeEnum { dbEncrypt = 2, dbVersion30 = 32, dbVersion40 = 64 }

    public static class LanguageConstants
    {
        public const string dbLangGeneral = ";LANGID=0x0409;CP=1252;COUNTRY=0";
    }

    public class DBEngine
    {
        readonly Workspace _workspace = new Workspace();

        public Workspaces Workspaces => new Workspaces(_workspace);

        // Writes a compacted copy of SrcName to DstName, which must not exist yet (the Jet rule).
        public void CompactDatabase(string SrcName, string DstName, object DstLocale = null, object Options = null, object SrcLocale = null)
        {
            string src = Jet.FindFile(SrcName) ?? throw Jet.Error(3024, "Could not find file '" + SrcName + "'.");
            string dst = Jet.NewFilePath(DstName);
            using (var conn = Jet.Connect(src))
            using (var cmd = new SqliteCommand("VACUUM INTO @dst", conn))
            {
                cmd.Parameters.AddWithValue("@dst", dst);
                Jet.Run(() => cmd.ExecuteNonQuery());
            }
        }
    }

    public class DBEngineClass : DBEngine
    {
    }

    public class Workspaces
    {
        readonly Workspace _default;

        internal Workspaces(Workspace workspace) { _default = workspace; }

        public Workspace this[object Item]
        {
            get
            {
                if (Convert.ToInt32(Item) != 0) throw Jet.Error(3265, "Item not found in this collection.");
                return _default;
            }
        }
    }

    public class Workspace
    {
        public Database OpenDatabase(string Name, object Options = null, object ReadOnly = null, object Connect = null)
        {
            string file = Jet.FindFile(Name) ?? throw Jet.Error(3024, "Could not find file '" + Name + "'.");
            return new Database(file);
        }

        public Database CreateDatabase(string Name, string Connect, object Option = null)
        {
            string file = Jet.NewFilePath(Name);
            SqliteConnection.CreateFile(file);
            return new Database(file);
        }

        // DAO ignores an attempt to close the default workspace, the only one here.
        public void Close()
        {
        }
    }

    public class Database
    {
        internal SqliteConnection Connection;

        internal Database(string file)
        {
            Connection = Jet.Connect(file);
        }

        public TableDefs TableDefs => new TableDefs(this);

        public Recordset OpenRecordset(string Name, object Type = null, object Options = null, object LockEdit = null)
        {
            string text = Name.Trim();
            bool tableName = text.IndexOfAny(new[] { ' ', '\t', '\r', '\n', ';' }) < 0 || (text.StartsWith("[") && text.EndsWith("]") && text.IndexOf(']') == text.Length - 1);
            if (tableName) return new Recordset(this, "SELECT * FROM [" + text.Trim('[', ']') + "]", null, true);
            return new Recordset(this, text, null, false);
        }

        public void Execute(string Query, object Options = null) => ExecuteQuery(Query, null);

        internal void ExecuteQuery(string query, Parameters parameters)
        {
            using (var cmd = JetSql.Command(this, query, parameters, out _))
                Jet.Run(() => cmd.ExecuteNonQuery());
        }

        public QueryDef CreateQueryDef(string Name = "", string SQLText = "") => new QueryDef(this, SQLText);

        public TableDef CreateTableDef(string Name = "") => new TableDef(Name);

        public void Close()
        {
            Connection?.Dispose();
            Connection = null;
        }

        internal SqliteConnection Open => Connection ?? throw Jet.Error(3420, "Object invalid or no longer set.");

        internal SqliteCommand Command(string sql, params object[] values)
        {
            var cmd = new SqliteCommand(sql, Open);
            for (int i = 0; i < values.Length; i++) cmd.Parameters.AddWithValue("@v" + i, values[i] ?? DBNull.Value);
            return cmd;
        }

        internal int Run(string sql, params object[] values)
        {
            using (var cmd = Command(sql, values)) return Jet.Run(() => cmd.ExecuteNonQuery());
        }

        // TableDef and Field validation texts; Jet keeps them in the file, so they live in a table of their own here.
        internal const string ValidationTable = "DAO_ValidationText";

        internal string GetValidationText(string table, string field)
        {
            if (!TableExists(ValidationTable)) return "";
            using (var cmd = Command("SELECT ValidationText FROM [" + ValidationTable + "] WHERE TableName = @v0 AND FieldName = @v1", table, field))
                return Convert.ToString(Jet.Run(() => cmd.ExecuteScalar())) ?? "";
        }

        internal void SetValidationText(string table, string field, string text)
        {
            Run("CREATE TABLE IF NOT EXISTS [" + ValidationTable + "] (TableName TEXT COLLATE NOCASE, FieldName TEXT COLLATE NOCASE, ValidationText TEXT, PRIMARY KEY (TableName, FieldName))");
            Run("INSERT OR REPLACE INTO [" + ValidationTable + "] VALUES (@v0, @v1, @v2)", table, field, text ?? "");
        }

        internal void RenameValidationText(string table, string field, string newTable, string newField)
        {
            if (TableExists(ValidationTable))
                Run("UPDATE [" + ValidationTable + "] SET TableName = @v2, FieldName = @v3 WHERE TableName = @v0 AND FieldName = @v1", table, field, newTable, newField);
        }

        internal void RenameTableValidationTexts(string table, string newTable)
        {
            if (TableExists(ValidationTable)) Run("UPDATE [" + ValidationTable + "] SET TableName = @v1 WHERE TableName = @v0", table, newTable);
        }

        internal void DeleteValidationText(string table, string field)
        {
            if (!TableExists(ValidationTable)) return;
            if (field == null) Run("DELETE FROM [" + ValidationTable + "] WHERE TableName = @v0", table);
            else Run("DELETE FROM [" + ValidationTable + "] WHERE TableName = @v0 AND FieldName = @v1", table, field);
        }

        internal List<string> TableNames()
        {
            var names = new List<string>();
            using (var cmd = Command("SELECT name FROM sqlite_master WHERE type = 'table' AND substr(name, 1, 7) <> 'sqlite_' AND name <> @v0 ORDER BY name COLLATE NOCASE", ValidationTable))
            using (var reader = cmd.ExecuteReader())
                while (reader.Read()) names.Add(reader.GetString(0));
            return names;
        }

        internal bool TableExists(string name)
        {
            using (var cmd = Command("SELECT count(*) FROM sqlite_master WHERE type = 'table' AND name = @v0 COLLATE NOCASE", name))
                return Convert.ToInt64(cmd.ExecuteScalar()) > 0;
        }

        // The columns of a table: name and declared type, in order.
        internal List<KeyValuePair<string, string>> Columns(string table)
        {
            var columns = new List<KeyValuePair<string, string>>();
            using (var cmd = Command("PRAGMA table_info([" + table + "])"))
            using (var reader = cmd.ExecuteReader())
                while (reader.Read()) columns.Add(new KeyValuePair<string, string>(reader.GetString(1), reader.IsDBNull(2) ? "" : reader.GetString(2)));
            return columns;
        }

        internal HashSet<string> TextColumnNames()
        {
            var names = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
            foreach (var table in TableNames())
                foreach (var column in Columns(table))
                {
                    var type = Jet.TypeOf(column.Value, out _);
                    if (type == DataTypeEnum.dbText || type == DataTypeEnum.dbMemo) names.Add(column.Key);
                }
            return names;
        }
    }

    // Jet's errors, file names and values.
    static class Jet
    {
        static Jet() => SqliteFunction.RegisterFunction(typeof(JetSql.JetLike));

        // A DAO error reaches VB as a COM error whose Err.Number is the Jet error number.
        internal static COMException Error(int number, string message) => new COMException(message, unchecked((int)0x800A0000) | number);

        internal static T Run<T>(Func<T> action)
        {
            try { return action(); }
            catch (SqliteException e) { throw Translate(e); }
        }

        static COMException Translate(SqliteException e)
        {
            string m = e.Message;
            if (m.Contains("CHECK constraint failed")) return Error(3163, "The field is too small to accept the amount of data you attempted to add. Try inserting or pasting less data.");
            if (m.Contains("no such table")) return Error(3078, "The Microsoft Jet database engine cannot find the input table or query. " + m);
            if (m.Contains("no such column")) return Error(3061, "Too few parameters. Expected 1. " + m);
            if (m.Contains("already exists")) return Error(3010, "Table already exists. " + m);
            if (m.Contains("duplicate column")) return Error(3191, "Cannot define field more than once. " + m);
            if (m.Contains("UNIQUE constraint failed")) return Error(3022, "The changes you requested to the table were not successful because they would create duplicate values. " + m);
            if (m.Contains("file is not a database") || m.Contains("file is encrypted")) return Error(3343, "Unrecognized database format. " + m);
            return Error(3000, m);
        }

        internal static SqliteConnection Connect(string file)
        {
            var conn = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file, Version = 3 }.ConnectionString);
            conn.Open();
            return conn;
        }

        // Finds a file whatever the case of its name and of its folders' names (Jet runs on a case-blind file system).
        internal static string FindFile(string name)
        {
            string path = Resolve(name);
            return path != null && File.Exists(path) ? path : null;
        }

        // The path of a database file still to be made: its folder must exist and no file of that name may.
        internal static string NewFilePath(string name)
        {
            string path = name.Replace('\\', '/');
            string folder = Path.GetDirectoryName(path);
            string dir = string.IsNullOrEmpty(folder) ? "." : Resolve(folder);
            if (dir == null || !Directory.Exists(dir)) throw Error(3044, "'" + folder + "' isn't a valid path.");
            if (FindFile(name) != null) throw Error(3204, "Database already exists.");
            return Path.Combine(dir, Path.GetFileName(path));
        }

        static string Resolve(string name)
        {
            string path = name.Replace('\\', '/');
            if (File.Exists(path) || Directory.Exists(path)) return path;
            string current = path.StartsWith("/") ? "/" : ".";
            foreach (string part in path.Split('/'))
            {
                if (part.Length == 0) continue;
                string exact = Path.Combine(current, part);
                if (part == "." || part == ".." || File.Exists(exact) || Directory.Exists(exact)) { current = exact; continue; }
                if (!Directory.Exists(current)) return null;
                current = Directory.EnumerateFileSystemEntries(current).FirstOrDefault(e => string.Equals(Path.GetFileName(e), part, StringComparison.OrdinalIgnoreCase));
                if (current == null) return null;
            }
            return current;
        }

        // The Jet type and size of a column from its declared SQLite type, e.g. TEXT(30), BIT, SHORT, DATETIME.
        internal static DataTypeEnum? TypeOf(string declared, out int size)
        {
            size = 0;
            string d = (declared ?? "").Trim().ToUpperInvariant();
            int paren = d.IndexOf('(');
            if (paren >= 0)
            {
                int.TryParse(d.Substring(paren + 1).TrimEnd(')', ' '), out size);
                d = d.Substring(0, paren).Trim();
            }
            switch (d)
            {
                case "TEXT": case "VARCHAR": case "CHAR": case "NVARCHAR": if (size == 0) size = 255; return DataTypeEnum.dbText;
                case "LONGTEXT": case "MEMO": case "NOTE": return DataTypeEnum.dbMemo;
                case "BIT": case "YESNO": case "BOOLEAN": case "LOGICAL": size = 1; return DataTypeEnum.dbBoolean;
                case "SHORT": case "SMALLINT": size = 2; return DataTypeEnum.dbInteger;
                case "LONG": case "INT": case "INTEGER": case "COUNTER": case "AUTOINCREMENT": size = 4; return DataTypeEnum.dbLong;
                case "DOUBLE": case "FLOAT": case "REAL": case "NUMERIC": size = 8; return DataTypeEnum.dbDouble;
                case "DATETIME": case "DATE": case "TIME": size = 8; return DataTypeEnum.dbDate;
                default: return null;
            }
        }

        // The column definition that CREATE TABLE / ALTER TABLE gets for a new Field.
        internal static string ColumnDefinition(string name, DataTypeEnum type, int size)
        {
            string n = "[" + name + "]";
            switch (type)
            {
                case DataTypeEnum.dbText:
                    if (size <= 0) size = 255;
                    return n + " TEXT(" + size + ") COLLATE NOCASE CHECK (length(" + n + ") <= " + size + ")";
                case DataTypeEnum.dbMemo: return n + " LONGTEXT COLLATE NOCASE";
                case DataTypeEnum.dbBoolean: return n + " BIT NOT NULL DEFAULT 0";
                case DataTypeEnum.dbInteger: return n + " SHORT";
                case DataTypeEnum.dbLong: return n + " LONG";
                case DataTypeEnum.dbDouble: return n + " DOUBLE";
                case DataTypeEnum.dbDate: return n + " DATETIME";
                default: throw Error(3259, "Invalid field data type.");
            }
        }

        // A value as Jet hands it out for a field of the given type.
        internal static object FromStore(object value, DataTypeEnum? type)
        {
            if (value == null || value is DBNull) return DBNull.Value;
            switch (type)
            {
                case DataTypeEnum.dbText: case DataTypeEnum.dbMemo: return Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture);
                case DataTypeEnum.dbBoolean: return value is string s ? s != "0" && s.Length > 0 : Convert.ToDouble(value) != 0;
                case DataTypeEnum.dbInteger: return Convert.ToInt16(value);
                case DataTypeEnum.dbLong: return Convert.ToInt32(value);
                case DataTypeEnum.dbDouble: return Convert.ToDouble(value);
                case DataTypeEnum.dbDate: return Conversions.ToDate(value);
                default: return value is long l && l >= int.MinValue && l <= int.MaxValue ? (object)(int)l : value;
            }
        }

        // A value as it is stored, converted to the field's type as VB converts: Yes/No as -1 and 0 (Jet's True and False), dates as ISO text.
        internal static object ToStore(object value, DataTypeEnum? type)
        {
            if (value == null || value is DBNull) return DBNull.Value;
            try
            {
                switch (type)
                {
                    case DataTypeEnum.dbText: case DataTypeEnum.dbMemo: value = Conversions.ToString(value); break;
                    case DataTypeEnum.dbBoolean: value = Conversions.ToBoolean(value); break;
                    case DataTypeEnum.dbDate: value = Conversions.ToDate(value); break;
                    case DataTypeEnum.dbInteger: value = Conversions.ToShort(value); break;
                    case DataTypeEnum.dbLong: value = Conversions.ToInteger(value); break;
                    case DataTypeEnum.dbDouble: value = Conversions.ToDouble(value); break;
                }
            }
            catch (Exception e) when (e is InvalidCastException || e is OverflowException || e is FormatException)
            {
                throw Error(3421, "Data type conversion error.");
            }
            if (value is bool b) return b ? -1L : 0L;
            if (value is DateTime d) return d.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture);
            return value;
        }
    }
}
