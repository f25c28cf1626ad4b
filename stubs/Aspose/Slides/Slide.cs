// Stand-in for Aspose.Slides (Slide, Shapes, Shape, Placeholder, TextHolder, PictureFrame, Table,
// Cell): the members the code calls, over the PresentationML shape tree of a slide or master.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DocumentFormat.OpenXml;
using DocumentFormat.OpenXml.Packaging;
using A = DocumentFormat.OpenXml.Drawing;
using P = DocumentFormat.OpenXml.Presentation;

namespace Aspose.Slides
{
    public class Slide
    {
        internal readonly Presentation Owner;
        internal readonly OpenXmlPart Part;

        internal Slide(Presentation owner, OpenXmlPart part)
        {
            Owner = owner;
            Part = part;
        }

        internal P.ShapeTree Tree
        {
            get
            {
                var sp = Part as SlidePart;
                if (sp != null) return sp.Slide.CommonSlideData.ShapeTree;
                return ((SlideMasterPart)Part).SlideMaster.CommonSlideData.ShapeTree;
            }
        }

        public Shapes Shapes { get { return new Shapes(this); } }

        /// <summary>1-based position among the slides (0 for the master).</summary>
        public int SlidePosition { get { return Owner.Slides.PositionOf(this); } }

        internal void Flush()
        {
            var sp = Part as SlidePart;
            if (sp != null) sp.Slide.Save(); else ((SlideMasterPart)Part).SlideMaster.Save();
        }
    }

    public class Shapes : IEnumerable
    {
        private readonly List<Shape> list;

        internal Shapes(Slide slide)
        {
            list = new List<Shape>();
            // Only plain shapes, pictures and table frames are collected. Group shapes, connectors
            // and other graphic frames are left out, which the library's Shapes collection would
            // include.
            foreach (var e in slide.Tree.ChildElements)
            {
                if (e is P.Shape) list.Add(new Shape(slide, e));
                else if (e is P.Picture) list.Add(new PictureFrame(slide, e));
                else if (e is P.GraphicFrame && e.Descendants<A.Table>().Any()) list.Add(new Table(slide, e));
            }
        }

        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class Shape
    {
        internal readonly Slide Slide;
        internal readonly OpenXmlElement Element;

        internal Shape(Slide slide, OpenXmlElement element)
        {
            Slide = slide;
            Element = element;
        }

        internal P.PlaceholderShape PlaceholderShape
        {
            get { return Element.Descendants<P.PlaceholderShape>().FirstOrDefault(); }
        }

        internal OpenXmlCompositeElement Body
        {
            get { var sp = Element as P.Shape; return sp == null ? null : sp.TextBody; }
        }

        /// <summary>The shape's text, or null when it holds none.</summary>
        public virtual TextFrame TextFrame { get { return Body == null ? null : new TextFrame(Body); } }

        /// <summary>A TextHolder for a placeholder with text, a Placeholder for another, or null.</summary>
        public Placeholder Placeholder
        {
            get
            {
                if (PlaceholderShape == null) return null;
                return Body != null ? new TextHolder(Body) : new Placeholder();
            }
        }

        public bool IsTextHolder { get { return PlaceholderShape != null && Body != null; } }

        // Position and size in EMU; a placeholder without its own takes its layout's or master's.
        internal long[] Bounds
        {
            get
            {
                var off = Element.Descendants<A.Offset>().FirstOrDefault();
                var ext = Element.Descendants<A.Extents>().FirstOrDefault();
                var pOff = Element.Descendants<P.Transform>().Select(t => t.Offset).FirstOrDefault();
                var pExt = Element.Descendants<P.Transform>().Select(t => t.Extents).FirstOrDefault();
                if (pOff != null) return new[] { (long)pOff.X, (long)pOff.Y, (long)pExt.Cx, (long)pExt.Cy };
                if (off != null && ext != null) return new[] { (long)off.X, (long)off.Y, (long)ext.Cx, (long)ext.Cy };
                var inherited = Inherited();
                return inherited == null ? new long[4] : inherited.Bounds;
            }
        }

        private Shape Inherited()
        {
            var ph = PlaceholderShape;
            var sp = Slide.Part as SlidePart;
            if (ph == null || sp == null) return null;
            var layout = sp.SlideLayoutPart;
            var trees = new List<P.ShapeTree>();
            if (layout != null)
            {
                trees.Add(layout.SlideLayout.CommonSlideData.ShapeTree);
                if (layout.SlideMasterPart != null) trees.Add(layout.SlideMasterPart.SlideMaster.CommonSlideData.ShapeTree);
            }
            foreach (var tree in trees)
                foreach (var e in tree.Elements<P.Shape>())
                {
                    var other = e.Descendants<P.PlaceholderShape>().FirstOrDefault();
                    if (other == null) continue;
                    bool same = ph.Index != null && other.Index != null ? ph.Index.Value == other.Index.Value
                        : (ph.Type == null ? P.PlaceholderValues.Body : ph.Type.Value) == (other.Type == null ? P.PlaceholderValues.Body : other.Type.Value);
                    if (same && e.Descendants<A.Offset>().Any()) return new Shape(Slide, e);
                }
            return null;
        }

        internal const double EmuPerUnit = 914400.0 / 576;

        /// <summary>Width in 1/576 inch.</summary>
        public int Width { get { return (int)Math.Round(Bounds[2] / EmuPerUnit); } }

        /// <summary>Height in 1/576 inch.</summary>
        public int Height { get { return (int)Math.Round(Bounds[3] / EmuPerUnit); } }
    }

    public class Placeholder
    {
    }

    public class TextHolder : Placeholder
    {
        private readonly OpenXmlCompositeElement body;

        internal TextHolder(OpenXmlCompositeElement body) { this.body = body; }

        public Paragraphs Paragraphs { get { return new Paragraphs(body); } }
    }

    public class PictureFrame : Shape
    {
        internal PictureFrame(Slide slide, OpenXmlElement element) : base(slide, element) { }

        private int pictureId;

        /// <summary>Shows the picture of this id in the presentation's Pictures.</summary>
        public int PictureId
        {
            // The getter gives 0 for a frame read from the file, and only returns an id once the
            // setter has run. In the library, the getter gives the id of the picture the frame
            // shows.
            get { return pictureId; }
            set
            {
                var picture = Slide.Owner.Pictures.Get(value);
                if (picture == null) throw new ArgumentOutOfRangeException("value", "No picture has this id.");
                var part = (SlidePart)Slide.Part;
                var image = part.AddImagePart(ImagePartType.Png);
                using (var ms = new System.IO.MemoryStream(picture.Png)) image.FeedData(ms);
                var blip = Element.Descendants<A.Blip>().First();
                blip.Embed = part.GetIdOfPart(image);
                pictureId = value;
            }
        }

        internal byte[] ImageBytes
        {
            get
            {
                var blip = Element.Descendants<A.Blip>().FirstOrDefault();
                if (blip == null || blip.Embed == null) return null;
                var image = Slide.Part.GetPartById(blip.Embed) as ImagePart;
                if (image == null) return null;
                using (var s = image.GetStream())
                using (var ms = new System.IO.MemoryStream()) { s.CopyTo(ms); return ms.ToArray(); }
            }
        }
    }

    public class Table : Shape
    {
        internal Table(Slide slide, OpenXmlElement element) : base(slide, element) { }

        internal A.Table Grid { get { return Element.Descendants<A.Table>().First(); } }

        internal List<A.TableRow> Rows { get { return Grid.Elements<A.TableRow>().ToList(); } }

        public int RowsNumber { get { return Rows.Count; } }

        public int ColumnsNumber { get { return Grid.TableGrid.Elements<A.GridColumn>().Count(); } }

        /// <summary>The cell at column col, row row (both 0-based), or null.</summary>
        public Cell GetCell(int col, int row)
        {
            var r = Rows.ElementAtOrDefault(row);
            var c = r == null ? null : r.Elements<A.TableCell>().ElementAtOrDefault(col);
            return c == null ? null : new Cell(c);
        }

        /// <summary>Adds a row at the end, a copy of the last row's formatting with empty texts.</summary>
        public void AddRow()
        {
            var last = Rows.Last();
            var copy = (A.TableRow)last.CloneNode(true);
            foreach (var t in copy.Descendants<A.Text>()) t.Text = "";
            Grid.AppendChild(copy);
            var ext = Element.Descendants<P.Transform>().Select(t => t.Extents).FirstOrDefault();
            if (ext != null && last.Height != null) ext.Cy = ext.Cy.Value + last.Height.Value;
        }
    }

    public class Cell
    {
        private readonly A.TableCell cell;

        internal Cell(A.TableCell cell) { this.cell = cell; }

        public TextFrame TextFrame
        {
            get
            {
                if (cell.TextBody == null) cell.TextBody = new A.TextBody(new A.BodyProperties(), new A.ListStyle(), new A.Paragraph());
                return new TextFrame(cell.TextBody);
            }
        }
    }
}
