// Stand-in for Aspose.Cells (Worksheet, Cells, Cell, Range): the members the code calls, on NPOI HSSF sheets.
using System;
using System.Collections.Generic;
using System.Data;
using NPOI.SS.UserModel;
using NPOI.SS.Util;

namespace Aspose.Cells
{
    public class Worksheet
    {
        internal readonly Workbook Owner;
        internal readonly ISheet Sheet;
        private readonly Cells cells;

        internal Worksheet(Workbook owner, ISheet sheet)
        {
            Owner = owner;
            Sheet = sheet;
            cells = new Cells(this);
        }

        private int Index { get { return Owner.Book.GetSheetIndex(Sheet); } }

        public string Name
        {
            get { return Sheet.SheetName; }
            set { Owner.Book.SetSheetName(Index, value); }
        }

        public bool IsVisible
        {
            get { return !Owner.Book.IsSheetHidden(Index) && !Owner.Book.IsSheetVeryHidden(Index); }
            set { Owner.Book.SetSheetHidden(Index, value ? SheetState.Visible : SheetState.Hidden); }
        }

        public bool IsGridlinesVisible
        {
            get { return Sheet.DisplayGridlines; }
            set { Sheet.DisplayGridlines = value; }
        }

        public Cells Cells { get { return cells; } }
    }

    public class Cells
    {
        internal readonly Worksheet Owner;

        internal Cells(Worksheet owner) { Owner = owner; }

        /// <summary>A cell by its name, such as "B3".</summary>
        public Cell this[string cellName]
        {
            get
            {
                var r = new CellReference(cellName);
                return new Cell(Owner, r.Row, r.Col);
            }
        }

        public Cell this[int row, int column] { get { return new Cell(Owner, row, column); } }

        public Range CreateRange(string upperLeftCell, string lowerRightCell)
        {
            var a = new CellReference(upperLeftCell);
            var b = new CellReference(lowerRightCell);
            return new Range(Owner, a.Row, a.Col, b.Row, b.Col);
        }

        internal IRow GetRow(int row)
        {
            return Owner.Sheet.GetRow(row) ?? Owner.Sheet.CreateRow(row);
        }

        /// <summary>Height in points.</summary>
        public void SetRowHeight(int row, double height) { GetRow(row).HeightInPoints = (float)height; }

        /// <summary>Width in characters.</summary>
        public void SetColumnWidth(int column, double width) { Owner.Sheet.SetColumnWidth(column, (int)Math.Round(width * 256)); }

        public void HideRow(int row) { GetRow(row).ZeroHeight = true; }

        public void HideColumn(int column) { Owner.Sheet.SetColumnHidden(column, true); }

        /// <summary>Zero-based index of the last row holding a value, or -1.</summary>
        public int MaxDataRow
        {
            get
            {
                for (int r = Owner.Sheet.LastRowNum; r >= 0; r--)
                {
                    var row = Owner.Sheet.GetRow(r);
                    if (row == null) continue;
                    foreach (ICell c in row) if (Cell.HasData(c)) return r;
                }
                return -1;
            }
        }

        /// <summary>Zero-based index of the last column holding a value, or -1.</summary>
        public int MaxDataColumn
        {
            get
            {
                int max = -1;
                foreach (IRow row in Owner.Sheet)
                    foreach (ICell c in row)
                        if (c.ColumnIndex > max && Cell.HasData(c)) max = c.ColumnIndex;
                return max;
            }
        }

        /// <summary>
        /// totalRows rows and totalColumns columns from (firstRow, firstColumn); with exportColumnName
        /// the first of those rows gives the column names and the rest the data rows. Empty cells
        /// give DBNull.
        /// </summary>
        public DataTable ExportDataTable(int firstRow, int firstColumn, int totalRows, int totalColumns, bool exportColumnName)
        {
            var table = new DataTable();
            for (int c = 0; c < totalColumns; c++)
            {
                string name = null;
                if (exportColumnName)
                {
                    var v = this[firstRow, firstColumn + c].Value;
                    name = v == null ? null : Convert.ToString(v);
                }
                if (string.IsNullOrEmpty(name) || table.Columns.Contains(name)) name = "Column" + (c + 1);
                table.Columns.Add(name, typeof(object));
            }
            for (int r = exportColumnName ? 1 : 0; r < totalRows; r++)
            {
                var values = new object[totalColumns];
                for (int c = 0; c < totalColumns; c++)
                    values[c] = this[firstRow + r, firstColumn + c].Value ?? DBNull.Value;
                table.Rows.Add(values);
            }
            return table;
        }
    }

    public class Cell
    {
        private readonly Worksheet owner;
        private readonly int row;
        private readonly int column;

        internal Cell(Worksheet owner, int row, int column)
        {
            this.owner = owner;
            this.row = row;
            this.column = column;
        }

        /// <summary>Zero-based row index in the sheet.</summary>
        public int Row { get { return row; } }

        internal ICell Existing
        {
            get
            {
                var r = owner.Sheet.GetRow(row);
                return r == null ? null : r.GetCell(column);
            }
        }

        internal ICell Make()
        {
            var r = owner.Cells.GetRow(row);
            return r.GetCell(column) ?? r.CreateCell(column);
        }

        internal static bool HasData(ICell c)
        {
            if (c == null) return false;
            if (c.CellType == CellType.Blank) return false;
            if (c.CellType == CellType.String) return !string.IsNullOrEmpty(c.StringCellValue);
            return true;
        }

        public void PutValue(object value)
        {
            var c = Make();
            if (value == null) { c.SetBlank(); return; }
            if (value is string) c.SetCellValue((string)value);
            else if (value is bool) c.SetCellValue((bool)value);
            else if (value is DateTime) c.SetCellValue((DateTime)value);
            else if (value is IConvertible && !(value is char)) c.SetCellValue(Convert.ToDouble(value));
            else c.SetCellValue(value.ToString());
        }

        /// <summary>A string, double, bool or null (empty); a formula cell gives its last result.</summary>
        public object Value
        {
            get
            {
                var c = Existing;
                if (c == null) return null;
                var type = c.CellType == CellType.Formula ? c.CachedFormulaResultType : c.CellType;
                switch (type)
                {
                    case CellType.String: return c.StringCellValue;
                    // A date cell gives its serial number as a double here, while Aspose.Cells
                    // gives a DateTime for it.
                    case CellType.Numeric: return c.NumericCellValue;
                    case CellType.Boolean: return c.BooleanCellValue;
                    default: return null;
                }
            }
        }
    }

    public class Range
    {
        internal readonly Worksheet Sheet;
        private readonly int firstRow, firstColumn, lastRow, lastColumn;

        internal Range(Worksheet sheet, int firstRow, int firstColumn, int lastRow, int lastColumn)
        {
            Sheet = sheet;
            this.firstRow = Math.Min(firstRow, lastRow);
            this.lastRow = Math.Max(firstRow, lastRow);
            this.firstColumn = Math.Min(firstColumn, lastColumn);
            this.lastColumn = Math.Max(firstColumn, lastColumn);
        }

        /// <summary>The name of a named range; null for one made by CreateRange.</summary>
        public string Name { get; internal set; }

        public int RowCount { get { return lastRow - firstRow + 1; } }

        public int ColumnCount { get { return lastColumn - firstColumn + 1; } }

        /// <summary>A cell by its row and column offset within the range.</summary>
        public Cell this[int row, int column] { get { return new Cell(Sheet, firstRow + row, firstColumn + column); } }

        public void ApplyStyle(Style style, StyleFlag flag)
        {
            style.Remember(this, flag);
            ApplyNow(style, flag);
        }

        internal void ApplyNow(Style style, StyleFlag flag)
        {
            var made = new Dictionary<short, ICellStyle>();
            for (int r = firstRow; r <= lastRow; r++)
                for (int c = firstColumn; c <= lastColumn; c++)
                {
                    var cell = this[r - firstRow, c - firstColumn].Make();
                    ICellStyle target;
                    if (!made.TryGetValue(cell.CellStyle.Index, out target))
                    {
                        target = Sheet.Owner.Book.CreateCellStyle();
                        target.CloneStyleFrom(cell.CellStyle);
                        style.CopyTo(target, flag);
                        made[cell.CellStyle.Index] = target;
                    }
                    cell.CellStyle = target;
                }
        }
    }
}
