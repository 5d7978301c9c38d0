// STAND-IN for Excel's Application object, which the General quantifier (Enviar a Excel) and the VD
// quantifier (Conectar Excel, EscribeExcel) reach with GetObject(, "excel.application"). Not Excel:
// it "runs" while the environment variable EXCEL_STANDIN_WORKBOOK names a folder, its workbook; unset,
// creating it fails as GetObject does when no Excel runs, and once the setting changes the instance
// counts as closed (its Name then fails, which the program's GetObject, stubs/VbRuntime, checks).
// Each sheet is a plain text file <sheet name>.txt in that folder, one line a row, cells separated
// by tabs; to add a sheet, create its (empty) file. A written cell is saved to its file at once, so
// the result can be read while the program runs. Serves the members the programs call:
// Worksheets(name).Activate, Cells(row, col).Value, ActiveCell (Row, Column, Offset, Activate) and
// WindowState; a row or column below 1 raises the COMException (0x800A03EC) that Excel raises.
// The active cell starts at A1 of the first sheet, or where EXCEL_STANDIN_ACTIVECELL says (e.g. B2),
// as a user would click it in Excel.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;

namespace ExcelStandIn
{
    [ComVisible(true), ProgId("Excel.Application")]
    public class ExcelApplication
    {
        public const string Setting = "EXCEL_STANDIN_WORKBOOK";
        readonly string folder;
        readonly Dictionary<string, Worksheet> sheets = new Dictionary<string, Worksheet>(StringComparer.OrdinalIgnoreCase);
        Worksheet active;
        int windowState = -4143;

        public ExcelApplication()
        {
            folder = Environment.GetEnvironmentVariable(Setting);
            if (string.IsNullOrEmpty(folder) || !Directory.Exists(folder))
                throw new COMException("Excel is not running: " + Setting + " names no workbook folder.", unchecked((int)0x800401E3));
            var first = Directory.GetFiles(folder, "*.txt").OrderBy(f => f, StringComparer.Ordinal).FirstOrDefault();
            if (first != null) active = Sheet(Path.GetFileNameWithoutExtension(first));
            string cell = Environment.GetEnvironmentVariable("EXCEL_STANDIN_ACTIVECELL");
            if (active != null && !string.IsNullOrEmpty(cell))
            {
                active.Column = char.ToUpperInvariant(cell[0]) - 'A' + 1;
                active.Row = int.Parse(cell.Substring(1), CultureInfo.InvariantCulture);
            }
        }

        void Alive()
        {
            if (Environment.GetEnvironmentVariable(Setting) != folder)
                throw new COMException("The RPC server is unavailable.", unchecked((int)0x800706BA));
        }

        Worksheet Sheet(string name)
        {
            Worksheet s;
            if (!sheets.TryGetValue(name, out s))
            {
                string path = Path.Combine(folder, name + ".txt");
                if (!File.Exists(path)) throw new COMException("Invalid index.", unchecked((int)0x8002000B));
                sheets[name] = s = new Worksheet(this, path);
            }
            return s;
        }

        internal void Activate(Worksheet s) { active = s; }

        Worksheet Active
        {
            get
            {
                Alive();
                if (active == null) throw new COMException("The workbook has no sheet.", unchecked((int)0x800A03EC));
                return active;
            }
        }

        public string Name { get { Alive(); return "Excel stand-in"; } }
        public Sheets Worksheets { get { Alive(); return new Sheets(this); } }
        public Range Cells(int RowIndex, int ColumnIndex) { return new Range(Active, RowIndex, ColumnIndex); }
        public Range ActiveCell { get { return new Range(Active, Active.Row, Active.Column); } }
        public int WindowState { get { Alive(); return windowState; } set { Alive(); windowState = value; } }

        public class Sheets
        {
            readonly ExcelApplication app;
            internal Sheets(ExcelApplication app) { this.app = app; }
            [System.Runtime.CompilerServices.IndexerName("Item")]
            public Worksheet this[string Index] { get { return app.Sheet(Index); } }
        }
    }

    public class Worksheet
    {
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        readonly ExcelApplication app;
        readonly string path;
        readonly List<List<string>> rows;
        internal int Row = 1, Column = 1;

        internal Worksheet(ExcelApplication app, string path)
        {
            this.app = app;
            this.path = path;
            rows = File.ReadAllLines(path).Select(l => l.Split('\t').ToList()).ToList();
        }

        public void Activate() { app.Activate(this); }

        internal object Get(int r, int c)
        {
            string s = r <= rows.Count && c <= rows[r - 1].Count ? rows[r - 1][c - 1] : "";
            double d;
            if (s.Length == 0) return null;
            return double.TryParse(s, NumberStyles.Float, Inv, out d) ? (object)d : s;
        }

        internal void Set(int r, int c, object value)
        {
            while (rows.Count < r) rows.Add(new List<string>());
            while (rows[r - 1].Count < c) rows[r - 1].Add("");
            rows[r - 1][c - 1] = (Convert.ToString(value, Inv) ?? "").Replace('\t', ' ').Replace("\r", " ").Replace('\n', ' ');
            File.WriteAllLines(path, rows.Select(l => string.Join("\t", l)));
        }
    }

    public class Range
    {
        readonly Worksheet sheet;

        internal Range(Worksheet sheet, int row, int column)
        {
            if (row < 1 || column < 1) throw new COMException("Exception from HRESULT: 0x800A03EC", -2146827284);
            this.sheet = sheet;
            Row = row;
            Column = column;
        }

        public int Row { get; }
        public int Column { get; }
        public object Value { get { return sheet.Get(Row, Column); } set { sheet.Set(Row, Column, value); } }
        public Range Offset(int RowOffset = 0, int ColumnOffset = 0) { return new Range(sheet, Row + RowOffset, Column + ColumnOffset); }

        public void Activate()
        {
            sheet.Activate();
            sheet.Row = Row;
            sheet.Column = Column;
        }
    }
}
