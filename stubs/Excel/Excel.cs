// STAND-IN for Microsoft Excel reached through its interop assembly (Microsoft.Office.Interop.Excel),
// which needs Excel itself and cannot be had here. Not part of the program: only the members
// Module1.ExportToExcel2 calls. A workbook keeps the cells it is given (one sheet, "Sheet1") and
// SaveAs/Save write them with NPOI to the file named: an Excel 97-2003 workbook (.xls, which Jet's
// "Excel 8.0" reader opens), or an Excel 2007 one when the name ends in .xlsx. As in Excel, a
// string set into a cell not formatted as text ("@") that reads as a number is stored as a number;
// null and DBNull leave the cell empty. Visible only records the value: there is no Excel window.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;
using NPOI.XSSF.UserModel;

namespace Microsoft.Office.Interop.Excel
{
    public class ApplicationClass
    {
        public ApplicationClass() { Workbooks = new Workbooks(); }
        public Workbooks Workbooks { get; private set; }
        public bool Visible { get; set; }
    }

    public class Workbooks
    {
        public Workbook Add(object Template = null) { return new Workbook(); }
    }

    public class Workbook
    {
        private readonly Sheets sheets;
        private string path;

        public Workbook() { sheets = new Sheets(new Worksheet("Sheet1")); }

        public Sheets Worksheets { get { return sheets; } }

        public void Activate() { }

        public void SaveAs(object Filename)
        {
            path = Path.GetFullPath((string)Filename);
            Save();
        }

        public void Save()
        {
            if (path == null) throw new InvalidOperationException("The workbook has no file name yet (SaveAs first).");
            IWorkbook book = path.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) ? (IWorkbook)new XSSFWorkbook() : new HSSFWorkbook();
            ICellStyle text = book.CreateCellStyle();
            text.DataFormat = book.CreateDataFormat().GetFormat("@");
            ICellStyle date = book.CreateCellStyle();
            date.DataFormat = book.CreateDataFormat().GetFormat("m/d/yyyy");
            foreach (Worksheet ws in sheets)
            {
                ISheet sheet = book.CreateSheet(ws.Name);
                foreach (int c in ws.TextColumns) if (c > 0) sheet.SetDefaultColumnStyle(c - 1, text);
                foreach (KeyValuePair<Tuple<int, int>, object> cell in ws.Values)
                {
                    IRow row = sheet.GetRow(cell.Key.Item1 - 1) ?? sheet.CreateRow(cell.Key.Item1 - 1);
                    ICell target = row.CreateCell(cell.Key.Item2 - 1);
                    object v = cell.Value;
                    if (v is string) target.SetCellValue((string)v);
                    else if (v is bool) target.SetCellValue((bool)v);
                    else if (v is DateTime) { target.SetCellValue((DateTime)v); target.CellStyle = date; }
                    else target.SetCellValue(Convert.ToDouble(v, CultureInfo.InvariantCulture));
                    if (ws.IsText(cell.Key.Item2)) target.CellStyle = text;
                }
            }
            using (var file = File.Create(path)) book.Write(file);
        }
    }

    public class Sheets : IEnumerable<Worksheet>
    {
        private readonly List<Worksheet> items;
        internal Sheets(params Worksheet[] sheets) { items = new List<Worksheet>(sheets); }

        /// <summary>Index is 1-based.</summary>
        public object this[object Index] { get { return items[Convert.ToInt32(Index) - 1]; } }

        public IEnumerator<Worksheet> GetEnumerator() { return items.GetEnumerator(); }
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
    }

    public class Worksheet
    {
        private readonly SortedDictionary<Tuple<int, int>, object> cells = new SortedDictionary<Tuple<int, int>, object>();
        private readonly HashSet<int> textColumns = new HashSet<int>();

        internal Worksheet(string name) { Name = name; }

        public string Name { get; set; }

        /// <summary>One cell, e.g. "B3".</summary>
        public Range Range(object Cell1)
        {
            string a1 = ((string)Cell1).Replace("$", "").Trim().ToUpperInvariant();
            int i = 0, column = 0, row;
            while (i < a1.Length && a1[i] >= 'A' && a1[i] <= 'Z') column = column * 26 + (a1[i++] - 'A' + 1);
            if (column == 0 || !int.TryParse(a1.Substring(i), NumberStyles.None, CultureInfo.InvariantCulture, out row) || row < 1)
                throw new ArgumentException("Not a cell reference: " + Cell1);
            return new Range(this, row, column);
        }

        /// <summary>Every column of the sheet.</summary>
        public Range Columns { get { return new Range(this, 0, 0); } }

        /// <summary>Every cell of the sheet; Cells(row, column) is one cell.</summary>
        public Range Cells { get { return new Range(this, 0, 0); } }

        internal SortedDictionary<Tuple<int, int>, object> Values { get { return cells; } }

        /// <summary>Columns formatted as text ("@"); 0 stands for every column.</summary>
        internal HashSet<int> TextColumns { get { return textColumns; } }

        internal bool IsText(int column) { return textColumns.Contains(0) || textColumns.Contains(column); }

        internal object Get(int row, int column)
        {
            object v;
            return cells.TryGetValue(Tuple.Create(row, column), out v) ? v : null;
        }

        internal void Set(int row, int column, object value)
        {
            var key = Tuple.Create(row, column);
            double number;
            if (value == null || value is DBNull || "".Equals(value)) { cells.Remove(key); return; }
            if (value is string && !IsText(column) && double.TryParse((string)value, NumberStyles.Float, CultureInfo.CurrentCulture, out number))
                value = number;
            cells[key] = value;
        }
    }

    /// <summary>One cell, or with row and column 0 the whole sheet.</summary>
    public class Range
    {
        private readonly Worksheet sheet;
        private readonly int row, column;

        internal Range(Worksheet sheet, int row, int column) { this.sheet = sheet; this.row = row; this.column = column; }

        public object Value
        {
            get { return sheet.Get(row, column); }
            set { sheet.Set(row, column, value); }
        }

        /// <summary>Number format of the range's columns: "@" (text) or "General".</summary>
        public object NumberFormat
        {
            get { return sheet.IsText(column) ? "@" : "General"; }
            set { if ("@".Equals(value)) sheet.TextColumns.Add(column); else sheet.TextColumns.Remove(column); }
        }

        /// <summary>The cell at a row and column of the sheet (1-based).</summary>
        public object this[object RowIndex, object ColumnIndex]
        {
            get { return new Range(sheet, Convert.ToInt32(RowIndex), Convert.ToInt32(ColumnIndex)); }
            set { sheet.Set(Convert.ToInt32(RowIndex), Convert.ToInt32(ColumnIndex), value); }
        }
    }
}
