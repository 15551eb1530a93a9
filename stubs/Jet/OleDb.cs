// Stand-in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which
// is Windows-only and which Mono does not implement. Referenced only where the build is not for
// Windows: declared in the global namespace, these types take precedence over a file's
// "using System.Data.OleDb". Excel workbooks are read through ExcelDataReader (sheets named as
// Jet names them, "Sheet1$"; the first row gives the column names), Access databases through
// mdbtools' mdb-tables and mdb-export.
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using ExcelDataReader;

public static class OleDbSchemaGuid
{
    public static readonly Guid Tables = new Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d");
}

public class OleDbException : DbException
{
    public OleDbException(string message) : base(message) { }
}

public class OleDbConnection : IDisposable
{
    private readonly string _dataSource;
    private readonly bool _excel;

    public OleDbConnection(string connectionString)
    {
        var builder = new DbConnectionStringBuilder { ConnectionString = connectionString };
        _dataSource = (string)builder["Data Source"];
        object properties;
        _excel = builder.TryGetValue("Extended Properties", out properties) && ((string)properties).StartsWith("Excel");
    }

    public void Open()
    {
        if (!File.Exists(_dataSource)) throw new OleDbException("Could not find file '" + _dataSource + "'.");
    }

    // Each read opens the file itself, so there is nothing to release.
    public void Close() { }
    public void Dispose() { Close(); }

    /// <summary>
    /// The tables schema: a TABLE_NAME for each sheet or user table, sorted by name. All of them
    /// are of type TABLE, which is what the restrictions of the code's call ask for.
    /// </summary>
    public DataTable GetOleDbSchemaTable(Guid schema, object[] restrictions)
    {
        var result = new DataTable("Tables");
        result.Columns.Add("TABLE_NAME", typeof(string));
        result.Columns.Add("TABLE_TYPE", typeof(string));
        IEnumerable<string> names = _excel ? (IEnumerable<string>)ReadWorkbook().Keys
            : Run("mdb-tables", "-1 " + Quote(_dataSource)).Split(new[] { '\n' }, StringSplitOptions.RemoveEmptyEntries);
        foreach (string name in names.OrderBy(n => n, StringComparer.Ordinal)) result.Rows.Add(name, "TABLE");
        return result;
    }

    /// <summary>The rows of a sheet or table; the first of them holds the column names.</summary>
    internal List<object[]> ReadTable(string name)
    {
        if (_excel)
        {
            var sheet = ReadWorkbook().FirstOrDefault(s => string.Equals(s.Key, name, StringComparison.OrdinalIgnoreCase));
            if (sheet.Value == null) throw new OleDbException("The sheet '" + name + "' does not exist in " + _dataSource + ".");
            return sheet.Value;
        }
        return ParseCsv(Run("mdb-export", Quote(_dataSource) + " " + Quote(name)));
    }

    private Dictionary<string, List<object[]>> ReadWorkbook()
    {
        var sheets = new Dictionary<string, List<object[]>>();
        using (FileStream stream = File.Open(_dataSource, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
        using (IExcelDataReader reader = ExcelReaderFactory.CreateReader(stream))
        {
            do
            {
                var rows = new List<object[]>();
                while (reader.Read())
                {
                    var row = new object[reader.FieldCount];
                    reader.GetValues(row);
                    rows.Add(row);
                }
                sheets[reader.Name + "$"] = rows;
            } while (reader.NextResult());
        }
        return sheets;
    }

    private static string Quote(string argument)
    {
        return "\"" + argument.Replace("\\", "\\\\").Replace("\"", "\\\"") + "\"";
    }

    private static string Run(string program, string arguments)
    {
        var info = new ProcessStartInfo(program, arguments)
        {
            UseShellExecute = false, RedirectStandardOutput = true, RedirectStandardError = true,
            StandardOutputEncoding = Encoding.UTF8
        };
        using (Process process = Process.Start(info))
        {
            string output = process.StandardOutput.ReadToEnd();
            string error = process.StandardError.ReadToEnd();
            process.WaitForExit();
            if (process.ExitCode != 0) throw new OleDbException(error.Trim());
            return output;
        }
    }

    /// <summary>
    /// Splits mdb-export's output: fields by commas, rows by line ends; text in double quotes
    /// (a quote inside doubled), and an empty unquoted field is NULL.
    /// </summary>
    private static List<object[]> ParseCsv(string text)
    {
        var rows = new List<object[]>();
        var row = new List<object>();
        var field = new StringBuilder();
        bool quoted = false, wasQuoted = false;
        for (int i = 0; i < text.Length; i++)
        {
            char c = text[i];
            if (quoted)
            {
                if (c != '"') field.Append(c);
                else if (i + 1 < text.Length && text[i + 1] == '"') field.Append(text[++i]);
                else quoted = false;
            }
            else if (c == '"') quoted = wasQuoted = true;
            else if (c == ',' || c == '\n')
            {
                row.Add(field.Length > 0 || wasQuoted ? (object)field.ToString() : null);
                field.Clear();
                wasQuoted = false;
                if (c == '\n') { rows.Add(row.ToArray()); row.Clear(); }
            }
            else if (c != '\r') field.Append(c);
        }
        return rows;
    }
}

public class OleDbDataAdapter
{
    private readonly string _selectCommandText;
    private readonly OleDbConnection _connection;

    public OleDbDataAdapter(string selectCommandText, OleDbConnection selectConnection)
    {
        _selectCommandText = selectCommandText;
        _connection = selectConnection;
    }

    /// <summary>
    /// Runs "SELECT * FROM [name]" (the one form the code sends) into the table. Empty rows are
    /// left out; a column whose values are all of one type gets that type, any other is text.
    /// </summary>
    public int Fill(DataTable dataTable)
    {
        Match match = Regex.Match(_selectCommandText, @"^\s*SELECT\s+\*\s+FROM\s+\[(.*)\]\s*$", RegexOptions.IgnoreCase | RegexOptions.Singleline);
        if (!match.Success) throw new OleDbException("Syntax error in query: " + _selectCommandText);
        List<object[]> rows = _connection.ReadTable(match.Groups[1].Value.Replace("]]", "]"));
        if (rows.Count == 0) return 0;
        object[] header = rows[0];
        rows = rows.Skip(1).Where(r => r.Any(v => v != null)).ToList();
        for (int c = 0; c < header.Length; c++)
        {
            Type[] types = rows.Select(r => r[c]).Where(v => v != null).Select(v => v.GetType()).Distinct().ToArray();
            string name = header[c] == null ? "F" + (c + 1) : Convert.ToString(header[c]);
            dataTable.Columns.Add(name, types.Length == 1 ? types[0] : typeof(string));
        }
        foreach (object[] row in rows)
        {
            dataTable.Rows.Add(row.Select((v, c) => v == null ? DBNull.Value
                : dataTable.Columns[c].DataType == typeof(string) ? Convert.ToString(v) : v).ToArray());
        }
        return rows.Count;
    }
}
