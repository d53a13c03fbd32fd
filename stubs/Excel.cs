// Stand-in for Microsoft.Office.Interop.Excel: the ApplicationClass members that ModuleBase's TableToExcel
// and TableToExcel2 use. The workbook is kept in memory and SaveAs writes the sheet as an Excel 2003 XML
// spreadsheet (SpreadsheetML), which Excel and LibreOffice open, with bold rows and fitted columns.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using System.Xml;

namespace Microsoft.Office.Interop.Excel
{
    public class ApplicationClass
    {
        private readonly Workbooks workbooks;
        internal Worksheet ActiveSheet;

        public ApplicationClass()
        {
            SheetsInNewWorkbook = 3;
            DisplayAlerts = true;
            workbooks = new Workbooks(this);
        }

        public bool Visible { get; set; }
        /// <summary>When off, SaveAs overwrites without asking (this stand-in never asks).</summary>
        public bool DisplayAlerts { get; set; }
        public int SheetsInNewWorkbook { get; set; }
        public Workbooks Workbooks { get { return workbooks; } }

        private Worksheet Sheet
        {
            get
            {
                if (ActiveSheet == null) throw new InvalidOperationException("No workbook is open.");
                return ActiveSheet;
            }
        }

        public Sheets Worksheets { get { return Sheet.Workbook.Worksheets; } }
        public Range Cells { get { return Sheet.Cells; } }
        public Range Columns { get { return Sheet.Columns; } }
        public Range ActiveCell { get { return Sheet.Cells[1, 1] as Range; } }

        public void Quit() { workbooks.Clear(); ActiveSheet = null; }
    }

    public class Workbooks
    {
        private readonly ApplicationClass app;
        private readonly List<Workbook> books = new List<Workbook>();
        internal Workbooks(ApplicationClass app) { this.app = app; }

        public Workbook Add()
        {
            var book = new Workbook(app, Math.Max(1, app.SheetsInNewWorkbook));
            books.Add(book);
            app.ActiveSheet = book.Worksheets[1] as Worksheet;
            return book;
        }

        internal void Clear() { books.Clear(); }
    }

    public class Workbook
    {
        private readonly Sheets sheets;
        internal Workbook(ApplicationClass app, int count)
        {
            sheets = new Sheets();
            for (int i = 1; i <= count; i++) sheets.Add(new Worksheet(app, this, "Sheet" + i));
        }
        public Sheets Worksheets { get { return sheets; } }
    }

    public class Sheets
    {
        private readonly List<Worksheet> sheets = new List<Worksheet>();
        internal void Add(Worksheet sheet) { sheets.Add(sheet); }
        /// <summary>Sheet by 1-based number or by name.</summary>
        public object this[object index]
        {
            get
            {
                var name = index as string;
                if (name != null) return sheets.Find(s => s.Name == name);
                return sheets[Convert.ToInt32(index) - 1];
            }
        }
    }

    public class Worksheet
    {
        private readonly ApplicationClass app;
        internal readonly Dictionary<long, object> Values = new Dictionary<long, object>();
        internal readonly HashSet<int> BoldRows = new HashSet<int>();
        internal bool AutoFitColumns;

        internal Worksheet(ApplicationClass app, Workbook book, string name)
        {
            this.app = app;
            Workbook = book;
            Name = name;
            Cells = new Range(this, 0, 0);
            Columns = new Range(this, 0, 0);
        }

        internal Workbook Workbook { get; private set; }
        public string Name { get; set; }
        public Range Cells { get; private set; }
        public Range Columns { get; private set; }

        public void Select() { app.ActiveSheet = this; }

        /// <summary>Writes the sheet to filename as SpreadsheetML.</summary>
        public void SaveAs(string filename)
        {
            int maxRow = 0, maxCol = 0;
            foreach (long key in Values.Keys)
            {
                maxRow = Math.Max(maxRow, (int)(key >> 32));
                maxCol = Math.Max(maxCol, (int)(key & 0xFFFFFFFF));
            }
            const string ss = "urn:schemas-microsoft-com:office:spreadsheet";
            var settings = new XmlWriterSettings { Indent = true, Encoding = new UTF8Encoding(false) };
            using (XmlWriter w = XmlWriter.Create(filename, settings))
            {
                w.WriteStartDocument();
                w.WriteProcessingInstruction("mso-application", "progid=\"Excel.Sheet\"");
                w.WriteStartElement("Workbook", ss);
                w.WriteAttributeString("xmlns", "ss", null, ss);
                w.WriteStartElement("Styles", ss);
                w.WriteStartElement("Style", ss);
                w.WriteAttributeString("ID", ss, "bold");
                w.WriteStartElement("Font", ss);
                w.WriteAttributeString("Bold", ss, "1");
                w.WriteEndElement();
                w.WriteEndElement();
                w.WriteEndElement();
                w.WriteStartElement("Worksheet", ss);
                w.WriteAttributeString("Name", ss, Name);
                w.WriteStartElement("Table", ss);
                if (AutoFitColumns)
                {
                    for (int c = 1; c <= maxCol; c++)
                    {
                        int chars = 1;
                        for (int r = 1; r <= maxRow; r++)
                        {
                            object v;
                            if (Values.TryGetValue(Range.Key(r, c), out v)) chars = Math.Max(chars, Text(v).Length);
                        }
                        w.WriteStartElement("Column", ss);
                        w.WriteAttributeString("Index", ss, c.ToString(CultureInfo.InvariantCulture));
                        w.WriteAttributeString("Width", ss, (chars * 6 + 6).ToString(CultureInfo.InvariantCulture));
                        w.WriteEndElement();
                    }
                }
                for (int r = 1; r <= maxRow; r++)
                {
                    w.WriteStartElement("Row", ss);
                    w.WriteAttributeString("Index", ss, r.ToString(CultureInfo.InvariantCulture));
                    if (BoldRows.Contains(r)) w.WriteAttributeString("StyleID", ss, "bold");
                    for (int c = 1; c <= maxCol; c++)
                    {
                        object v;
                        if (!Values.TryGetValue(Range.Key(r, c), out v) || v == null || v is DBNull) continue;
                        w.WriteStartElement("Cell", ss);
                        w.WriteAttributeString("Index", ss, c.ToString(CultureInfo.InvariantCulture));
                        if (BoldRows.Contains(r)) w.WriteAttributeString("StyleID", ss, "bold");
                        w.WriteStartElement("Data", ss);
                        bool number = v is byte || v is sbyte || v is short || v is ushort || v is int || v is uint
                            || v is long || v is ulong || v is float || v is double || v is decimal;
                        w.WriteAttributeString("Type", ss, number ? "Number" : v is bool ? "Boolean" : "String");
                        w.WriteString(v is bool ? ((bool)v ? "1" : "0") : Text(v));
                        w.WriteEndElement();
                        w.WriteEndElement();
                    }
                    w.WriteEndElement();
                }
                w.WriteEndElement();
                w.WriteEndElement();
                w.WriteEndElement();
                w.WriteEndDocument();
            }
        }

        private static string Text(object v) { return Convert.ToString(v, CultureInfo.InvariantCulture) ?? ""; }
    }

    /// <summary>A cell (row and column from 1), or a whole sheet's cells, columns or a row (0 for "all").</summary>
    public class Range
    {
        private readonly Worksheet sheet;
        private readonly int row, column;

        internal Range(Worksheet sheet, int row, int column) { this.sheet = sheet; this.row = row; this.column = column; }

        internal static long Key(int row, int column) { return ((long)row << 32) | (uint)column; }

        /// <summary>Reading gives the cell; writing sets the cell's value.</summary>
        public object this[object rowIndex, object columnIndex]
        {
            get { return new Range(sheet, Convert.ToInt32(rowIndex), Convert.ToInt32(columnIndex)); }
            set
            {
                var r = value as Range;
                new Range(sheet, Convert.ToInt32(rowIndex), Convert.ToInt32(columnIndex)).Value = r != null ? r.Value : value;
            }
        }

        public object Value
        {
            get
            {
                object v;
                return sheet.Values.TryGetValue(Key(row, column), out v) ? v : null;
            }
            set
            {
                if (row < 1 || column < 1) throw new InvalidOperationException("Value needs a single cell.");
                sheet.Values[Key(row, column)] = value;
            }
        }

        public Worksheet Worksheet { get { return sheet; } }
        public Range EntireRow { get { return new Range(sheet, row, 0); } }
        public RangeFont Font { get { return new RangeFont(sheet, row); } }

        /// <summary>Widens the columns to fit their contents when the sheet is saved.</summary>
        public void AutoFit() { sheet.AutoFitColumns = true; }
    }

    /// <summary>Font of a row; only Bold is kept.</summary>
    public class RangeFont
    {
        private readonly Worksheet sheet;
        private readonly int row;
        internal RangeFont(Worksheet sheet, int row) { this.sheet = sheet; this.row = row; }

        public object Bold
        {
            get { return sheet.BoldRows.Contains(row); }
            set
            {
                if (row < 1) throw new InvalidOperationException("Bold is kept for whole rows only.");
                if (Convert.ToBoolean(value)) sheet.BoldRows.Add(row); else sheet.BoldRows.Remove(row);
            }
        }
    }
}
