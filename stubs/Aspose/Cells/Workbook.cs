// Stand-in for Aspose.Cells (Workbook, WorksheetCollection, StyleCollection, FileFormatType):
// the members the code calls, kept in an NPOI HSSF workbook, so .xls templates open and save as .xls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;
using NPOI.SS.Util;

namespace Aspose.Cells
{
    public enum FileFormatType { Excel2003 }

    public class Workbook
    {
        internal HSSFWorkbook Book = new HSSFWorkbook();
        private WorksheetCollection worksheets;
        private StyleCollection styles;

        public Workbook() { Reset(); }

        private void Reset()
        {
            if (Book.NumberOfSheets == 0) Book.CreateSheet("Sheet1");
            worksheets = new WorksheetCollection(this);
            styles = new StyleCollection(this);
        }

        public WorksheetCollection Worksheets { get { return worksheets; } }
        public StyleCollection Styles { get { return styles; } }

        public void Open(string fileName)
        {
            using (var fs = new FileStream(fileName, FileMode.Open, FileAccess.Read))
                Book = new HSSFWorkbook(fs);
            Reset();
        }

        /// <summary>Evaluates every formula cell and keeps the results in the cells.</summary>
        public void CalculateFormula(bool ignoreError)
        {
            var ev = new HSSFFormulaEvaluator(Book);
            foreach (ISheet sheet in Book)
                foreach (IRow row in sheet)
                    foreach (ICell cell in row)
                        if (cell.CellType == CellType.Formula)
                        {
                            try { ev.EvaluateFormulaCell(cell); }
                            catch (Exception) { if (!ignoreError) throw; }
                        }
        }

        public void Save(string fileName) { Save(fileName, FileFormatType.Excel2003); }

        /// <summary>
        /// The format argument is ignored, so the workbook is always written as an HSSF .xls file.
        /// Aspose.Cells instead writes the file in the format it is given.
        /// </summary>
        public void Save(string fileName, FileFormatType type)
        {
            using (var fs = new FileStream(fileName, FileMode.Create, FileAccess.Write))
                Book.Write(fs);
        }
    }

    public class WorksheetCollection : IEnumerable
    {
        private readonly Workbook owner;
        private readonly Dictionary<ISheet, Worksheet> made = new Dictionary<ISheet, Worksheet>();

        internal WorksheetCollection(Workbook owner) { this.owner = owner; }

        private Worksheet Wrap(ISheet sheet)
        {
            if (sheet == null) return null;
            Worksheet ws;
            if (!made.TryGetValue(sheet, out ws)) made[sheet] = ws = new Worksheet(owner, sheet);
            return ws;
        }

        public Worksheet this[int index] { get { return Wrap(owner.Book.GetSheetAt(index)); } }

        /// <summary>The sheet of that name, or null.</summary>
        public Worksheet this[string name] { get { return Wrap(owner.Book.GetSheet(name)); } }

        public int Count { get { return owner.Book.NumberOfSheets; } }

        public int ActiveSheetIndex
        {
            get { return owner.Book.ActiveSheetIndex; }
            set { owner.Book.SetActiveSheet(value); owner.Book.SetSelectedTab(value); }
        }

        public IEnumerator GetEnumerator()
        {
            var list = new List<Worksheet>();
            for (int i = 0; i < Count; i++) list.Add(this[i]);
            return list.GetEnumerator();
        }

        /// <summary>Every workbook name that refers to a cell area, as a Range.</summary>
        public Range[] GetNamedRanges()
        {
            var list = new List<Range>();
            foreach (var name in owner.Book.GetAllNames())
            {
                var r = ToRange(name);
                if (r != null) list.Add(r);
            }
            return list.ToArray();
        }

        /// <summary>The range a workbook name refers to, or null.</summary>
        public Range GetRangeByName(string rangeName)
        {
            foreach (var name in owner.Book.GetAllNames())
                if (string.Equals(name.NameName, rangeName, StringComparison.OrdinalIgnoreCase))
                    return ToRange(name);
            return null;
        }

        private Range ToRange(IName name)
        {
            if (name.IsFunctionName || name.IsDeleted) return null;
            AreaReference area;
            try { area = new AreaReference(name.RefersToFormula, NPOI.SS.SpreadsheetVersion.EXCEL97); }
            catch (Exception) { return null; }
            var first = area.FirstCell;
            var last = area.LastCell;
            var sheet = this[first.SheetName] ?? this[name.SheetIndex >= 0 ? name.SheetIndex : 0];
            if (sheet == null) return null;
            return new Range(sheet, first.Row, first.Col, last.Row, last.Col) { Name = name.NameName };
        }
    }

    public class StyleCollection
    {
        private readonly Workbook owner;
        private readonly List<Style> styles = new List<Style>();

        internal StyleCollection(Workbook owner) { this.owner = owner; }

        /// <summary>Adds a new style and returns its index.</summary>
        public int Add()
        {
            styles.Add(new Style(owner));
            return styles.Count - 1;
        }

        public Style this[int index] { get { return styles[index]; } }
    }
}
