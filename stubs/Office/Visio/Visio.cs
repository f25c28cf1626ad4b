// Stand-in for the Visio program (Microsoft.Office.Interop.Visio, created through
// CreateObject("visio.application")): documents opened from a template or stencil keep its file
// name; masters are taken by name from the stencil they are asked of; every page, dropped master,
// drawn line and rectangle, text and cell formula is recorded, and SaveAs writes them as plain XML
// to the file name given.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Xml.Linq;

namespace Microsoft.Office.Interop.Visio
{
    // Numbers follow the code's own raw CellsSRC calls where the same cell is also named (for example
    // the page cells as (1, 10, 0..5), the text colour as (3, 0, 1)); the others are only distinct.
    public enum VisSectionIndices : short
    {
        visSectionObject = 1, visSectionCharacter = 3, visSectionParagraph = 4, visSectionConnectionPts = 7,
        visSectionControls = 9, visSectionProp = 242
    }

    public enum VisRowIndices : short
    {
        visRowXFormOut = 1, visRowPage = 10, visRowLine = 11, visRowMisc = 17, visRowPrintProperties = 25, visRowXForm1D = 26
    }

    public enum VisCellIndices : short
    {
        visPageWidth = 0, visPageHeight = 1, visPageScale = 4, visPageDrawingScale = 5, visPageDrawSizeType = 6,
        visCharacterColor = 1, visCharacterStyle = 2, visCharacterSize = 7, visHorzAlign = 6, visHideText = 5,
        visCtlX = 0, visCtlY = 1, visCustPropsValue = 0, visFillForegnd = 1, visLineWeight = 0, visX = 0,
        vis1DBeginX = 0, vis1DBeginY = 1, vis1DEndX = 2, vis1DEndY = 3,
        visPrintPropertiesLeftMargin = 0, visPrintPropertiesRightMargin = 1, visPrintPropertiesTopMargin = 2, visPrintPropertiesBottomMargin = 3,
        visXFormPinX = 0, visXFormPinY = 1, visXFormWidth = 2, visXFormHeight = 3, visXFormLocPinX = 4, visXFormLocPinY = 5
    }

    [ProgId("Visio.Application")]
    public class Application
    {
        private int undo;
        public Application() { Documents = new Documents(this); }
        public Documents Documents { get; }
        public Document ActiveDocument { get; internal set; }
        public bool Visible { get; set; }
        public int BeginUndoScope(string name) { return ++undo; }
        /// <summary>
        /// Unlike Visio, which undoes the scope's changes when commit is false, this stub ignores
        /// both arguments, so every change is kept.
        /// </summary>
        public void EndUndoScope(int id, bool commit) { }
        public void Quit() { }
    }

    public class Documents
    {
        private readonly Application app;
        private readonly List<Document> docs = new List<Document>();
        internal Documents(Application app) { this.app = app; }

        /// <summary>A new drawing based on the template file (or a stencil) of that name.</summary>
        public Document Add(string fileName) { return Open(fileName, true); }

        /// <summary>
        /// The open flags are ignored here, and the opened document does not become ActiveDocument,
        /// unlike one made with Add.
        /// </summary>
        public Document OpenEx(string fileName, short flags) { return Open(fileName, false); }

        private Document Open(string fileName, bool drawing)
        {
            // Only a rooted path is checked for a file; a relative name always opens in this stub,
            // where Visio searches for it and fails if it is not found.
            if (Path.IsPathRooted(fileName.Replace('\\', '/')) && !File.Exists(fileName.Replace('\\', '/')))
                throw new COMException("File not found: " + fileName);
            var d = new Document(this, fileName);
            docs.Add(d);
            if (drawing) app.ActiveDocument = d;
            return d;
        }

        public int Count { get { return docs.Count; } }
        internal IEnumerable<Document> Stencils(Document but) { return docs.Where(d => d != but); }
    }

    public class Document
    {
        private readonly Documents owner;
        internal Document(Documents owner, string fileName)
        {
            this.owner = owner;
            FullName = fileName;
            Name = Path.GetFileName(fileName.Replace('\\', '/'));
            Masters = new Masters(this);
            Pages = new Pages(this);
        }
        public string Name { get; }
        public string FullName { get; }
        public Masters Masters { get; }
        public Pages Pages { get; }
        /// <summary>
        /// In this stub Close does nothing: the document stays in Documents and still counts as a
        /// stencil in a later SaveAs. Visio closes it and removes it from the collection.
        /// </summary>
        public void Close() { }

        public void SaveAs(string fileName)
        {
            var root = new XElement("VisioDrawing", new XAttribute("template", FullName),
                owner.Stencils(this).Select(s => new XElement("Stencil", new XAttribute("file", s.FullName))),
                Pages.All.Select(p => p.ToXml()));
            // Writes plain XML under the given name whatever its extension, where Visio saves a
            // drawing in the format the extension names.
            root.Save(fileName.Replace('\\', '/'));
        }
    }

    public class Master
    {
        internal Master(Document stencil, string name) { Stencil = stencil; Name = name; }
        public Document Stencil { get; }
        public string Name { get; }
        public string NameU { get { return Name; } }
    }

    public class Masters
    {
        private readonly Document doc;
        private readonly Dictionary<string, Master> byName = new Dictionary<string, Master>(StringComparer.OrdinalIgnoreCase);
        internal Masters(Document doc) { this.doc = doc; }
        public Master Item(object nameU)
        {
            var name = Convert.ToString(nameU);
            // An unknown name makes a new master here, so any name succeeds; Visio raises an error
            // for a master the stencil does not hold.
            if (!byName.TryGetValue(name, out var m)) byName[name] = m = new Master(doc, name);
            return m;
        }
        public Master ItemU(object nameU) { return Item(nameU); }
        public int Count { get { return byName.Count; } }
    }

    public class Pages
    {
        private readonly Document doc;
        internal readonly List<Page> All = new List<Page>();
        internal Pages(Document doc) { this.doc = doc; }
        public Page Add() { var p = new Page(doc, "Page-" + (All.Count + 1)); All.Add(p); return p; }
        public Page Item(object index)
        {
            if (index is string s) return All.First(p => p.Name == s);
            return All[Convert.ToInt32(index) - 1];
        }
        public Page ItemU(object index) { return Item(index); }
        public int Count { get { return All.Count; } }
    }

    public class Page
    {
        internal readonly List<Shape> Shapes = new List<Shape>();
        internal Page(Document doc, string name) { Document = doc; Name = name; PageSheet = new Shape(this, "PageSheet"); }
        public Document Document { get; }
        public string Name { get; set; }
        public string NameU { get { return Name; } set { Name = value; } }
        public Shape PageSheet { get; }

        internal Shape Add(Shape s) { Shapes.Add(s); return s; }

        public Shape Drop(object objectToDrop, double x, double y)
        {
            var m = objectToDrop as Master;
            var s = new Shape(this, "Drop") { Master = m != null ? m.Stencil.Name + ":" + m.Name : Convert.ToString(objectToDrop) };
            s.Set("PinX", x); s.Set("PinY", y);
            return Add(s);
        }

        public Shape DrawLine(double xBegin, double yBegin, double xEnd, double yEnd)
        {
            var s = new Shape(this, "Line");
            s.Set("BeginX", xBegin); s.Set("BeginY", yBegin); s.Set("EndX", xEnd); s.Set("EndY", yEnd);
            return Add(s);
        }

        public Shape DrawRectangle(double x1, double y1, double x2, double y2)
        {
            var s = new Shape(this, "Rectangle");
            s.Set("PinX", (x1 + x2) / 2); s.Set("PinY", (y1 + y2) / 2); s.Set("Width", Math.Abs(x2 - x1)); s.Set("Height", Math.Abs(y2 - y1));
            return Add(s);
        }

        internal XElement ToXml()
        {
            return new XElement("Page", new XAttribute("name", Name), PageSheet.CellsXml(), Shapes.Select(s => s.ToXml()));
        }
    }

    public class Shape
    {
        private static int nextId;
        internal readonly Dictionary<string, Cell> CellsByName = new Dictionary<string, Cell>(StringComparer.OrdinalIgnoreCase);
        /// <summary>
        /// IDs come from one counter shared by every shape of every page and document, unlike
        /// Visio, which numbers shapes within each page.
        /// </summary>
        internal Shape(Page page, string kind) { Page = page; Kind = kind; ID = ++nextId; Characters = new Characters(this); }
        public Page Page { get; }
        internal string Kind { get; }
        internal string Master { get; set; }
        public int ID { get; }
        public string Name { get; set; }
        public string Text { get; set; } = "";
        public string FillStyle { get; set; }
        public string LineStyle { get; set; }
        public string TextStyle { get; set; }
        public Characters Characters { get; }
        internal bool Front;

        internal void Set(string name, double value) { Cells(name).FormulaU = value.ToString(System.Globalization.CultureInfo.InvariantCulture); }

        public Cell Cells(string name)
        {
            if (!CellsByName.TryGetValue(name, out var c)) CellsByName[name] = c = new Cell(this, name);
            return c;
        }
        public Cell CellsU(string name) { return Cells(name); }
        /// <summary>The cell at section, row and column, recorded as "S&lt;section&gt;.R&lt;row&gt;.C&lt;column&gt;" (transform cells by their names).</summary>
        private static readonly string[] XForm = { "PinX", "PinY", "Width", "Height", "LocPinX", "LocPinY" }, XForm1D = { "BeginX", "BeginY", "EndX", "EndY" };
        public Cell CellsSRC(short section, short row, short column)
        {
            if (section == (short)VisSectionIndices.visSectionObject && row == (short)VisRowIndices.visRowXFormOut && column < XForm.Length) return Cells(XForm[column]);
            if (section == (short)VisSectionIndices.visSectionObject && row == (short)VisRowIndices.visRowXForm1D && column < XForm1D.Length) return Cells(XForm1D[column]);
            return Cells("S" + section + ".R" + row + ".C" + column);
        }

        /// <summary>A master dropped into this shape (a group): recorded on the page, placed relative to it.</summary>
        public Shape Drop(object objectToDrop, double x, double y)
        {
            var s = Page.Drop(objectToDrop, x, y);
            s.Name = s.Name ?? ""; s.Cells("Parent").FormulaU = ID.ToString();
            return s;
        }

        public void BringToFront() { Front = true; Page.Shapes.Remove(this); Page.Shapes.Add(this); }

        internal IEnumerable<XElement> CellsXml()
        {
            return CellsByName.Values.Where(c => c.Set != null).Select(c => new XElement("Cell", new XAttribute("name", c.Name), new XAttribute("formula", c.FormulaU)))
                .Concat(CellsByName.Values.Where(c => c.GluedTo != null).Select(c => new XElement("Glue", new XAttribute("cell", c.Name), new XAttribute("toShape", c.GluedTo.Shape.ID), new XAttribute("toCell", c.GluedTo.Name))));
        }

        internal XElement ToXml()
        {
            var e = new XElement("Shape", new XAttribute("id", ID), new XAttribute("kind", Kind));
            if (Master != null) e.Add(new XAttribute("master", Master));
            if (Name != null) e.Add(new XAttribute("name", Name));
            if (TextStyle != null) e.Add(new XAttribute("textStyle", TextStyle));
            if (FillStyle != null) e.Add(new XAttribute("fillStyle", FillStyle));
            if (LineStyle != null) e.Add(new XAttribute("lineStyle", LineStyle));
            if (!string.IsNullOrEmpty(Text)) e.Add(new XElement("Text", Text));
            foreach (var r in Characters.Props) e.Add(new XElement("CharProps", new XAttribute("begin", r.Item1), new XAttribute("end", r.Item2), new XAttribute("cell", r.Item3), new XAttribute("value", r.Item4)));
            foreach (var f in Characters.Fields) e.Add(new XElement("Field", new XAttribute("formula", f)));
            e.Add(CellsXml());
            return e;
        }
    }

    public class Cell
    {
        internal Cell(Shape shape, string name) { Shape = shape; Name = name; }
        public Shape Shape { get; }
        public string Name { get; }
        internal string Set;
        /// <summary>The formula written to the cell; empty for a cell nothing has written.</summary>
        public string FormulaU { get { return Set ?? ""; } set { Set = value; } }
        public string Formula { get { return FormulaU; } set { FormulaU = value; } }
        internal Cell GluedTo;

        /// <summary>The formula's text: a quoted string without its quotes, else the formula as written.</summary>
        public string ResultStr(object unitsNameOrCode)
        {
            var f = FormulaU ?? "";
            // No formula is evaluated: ResultStr only strips the quotes from a quoted string, so a
            // formula such as "=2*3" comes back as written rather than as its result.
            return f.Length >= 2 && f.StartsWith("\"") && f.EndsWith("\"") ? f.Substring(1, f.Length - 2).Replace("\"\"", "\"") : f;
        }

        public void GlueTo(Cell target) { GluedTo = target; }
    }

    public class Characters
    {
        private readonly Shape shape;
        internal readonly List<Tuple<int, int, string, object>> Props = new List<Tuple<int, int, string, object>>();
        internal readonly List<string> Fields = new List<string>();
        internal Characters(Shape shape) { this.shape = shape; CharProps = new CharPropsSetter(this); }
        public int Begin { get; set; }
        public int End { get; set; } = -1;
        public int CharCount { get { return (shape.Text ?? "").Length; } }

        /// <summary>Replaces the characters from Begin to End (the whole text when End is not set).</summary>
        public string Text
        {
            get { var t = shape.Text ?? ""; int e = End < 0 ? t.Length : Math.Min(End, t.Length), b = Math.Min(Begin, e); return t.Substring(b, e - b); }
            set
            {
                var t = shape.Text ?? ""; int e = End < 0 ? t.Length : Math.Min(End, t.Length), b = Math.Min(Begin, e);
                shape.Text = t.Substring(0, b) + value + t.Substring(e);
                End = b + (value ?? "").Length;
            }
        }

        public CharPropsSetter CharProps { get; }

        /// <summary>Puts a field showing the cell the formula names (its Value row) over Begin..End.</summary>
        public void AddCustomFieldU(string formula, short format)
        {
            Fields.Add(formula);
            shape.CellsByName.TryGetValue(formula + ".Value", out var cell);
            if (cell == null) shape.CellsByName.TryGetValue(formula, out cell);
            // The text is copied once, when the field is added; a later change to the cell does
            // not update it as a Visio field would.
            Text = cell == null ? "" : cell.ResultStr("");
        }

        public class CharPropsSetter
        {
            private readonly Characters owner;
            internal CharPropsSetter(Characters owner) { this.owner = owner; }
            public object this[short cellIndex]
            {
                get { return owner.Props.LastOrDefault(p => p.Item3 == "C" + cellIndex)?.Item4; }
                set { owner.Props.Add(Tuple.Create(owner.Begin, owner.End < 0 ? owner.CharCount : owner.End, "C" + cellIndex, value)); }
            }
        }
    }
}
