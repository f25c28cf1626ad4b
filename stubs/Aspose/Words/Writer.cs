// Stand-in for Aspose.Words: writes the node tree of a Document back as a WordprocessingML body
// (with its pictures as image parts) for Document.Save.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Aspose.Words.Drawing;
using Aspose.Words.Fields;
using Aspose.Words.Tables;
using DocumentFormat.OpenXml;
using DocumentFormat.OpenXml.Packaging;
using W = DocumentFormat.OpenXml.Wordprocessing;
using A = DocumentFormat.OpenXml.Drawing;
using DW = DocumentFormat.OpenXml.Drawing.Wordprocessing;
using PIC = DocumentFormat.OpenXml.Drawing.Pictures;

namespace Aspose.Words
{
    internal class Writer
    {
        private readonly Document doc;
        private readonly MainDocumentPart part;
        private readonly Dictionary<string, int> bookmarkIds = new Dictionary<string, int>();
        // true while inside a field's code (between FieldStart and FieldSeparator)
        private readonly Stack<bool> inCode = new Stack<bool>();
        private uint pictureId = 1;

        public Writer(Document doc, MainDocumentPart part)
        {
            this.doc = doc;
            this.part = part;
        }

        // a name's first start and last end are written (a region repeated around one keeps one bookmark)
        private readonly Dictionary<string, Node> firstStart = new Dictionary<string, Node>(), lastEnd = new Dictionary<string, Node>();

        public void WriteBody()
        {
            foreach (var n in doc.Descendants())
            {
                if (n is BookmarkStart && !firstStart.ContainsKey(((BookmarkStart)n).Name)) firstStart[((BookmarkStart)n).Name] = n;
                if (n is BookmarkEnd) lastEnd[((BookmarkEnd)n).Name] = n;
            }
            // Every picture is written again as a new image part, so image parts already in the
            // package are removed first.
            part.DeleteParts(part.ImageParts.ToList());
            var body = new W.Body();
            var sections = doc.Children.OfType<Section>().ToList();
            for (int i = 0; i < sections.Count; i++)
            {
                var blocks = sections[i].Body.Children.Select(WriteBlock).Where(b => b != null).ToList();
                // Header and footer references are kept only when they resolve to a part already
                // in this package. Aspose.Words itself saves a section's headers and footers
                // together with the section.
                var sect = sections[i].Props == null ? new W.SectionProperties() : (W.SectionProperties)sections[i].Props.CloneNode(true);
                // a section read from another document keeps no header or footer it can't reach here
                foreach (var r in sect.ChildElements.OfType<W.HeaderFooterReferenceType>().ToList())
                    if (!part.Parts.Any(p => p.RelationshipId == r.Id)) r.Remove();
                if (i < sections.Count - 1)
                {
                    var last = blocks.LastOrDefault() as W.Paragraph;
                    if (last == null) blocks.Add(last = new W.Paragraph());
                    if (last.ParagraphProperties == null) last.PrependChild(new W.ParagraphProperties());
                    last.ParagraphProperties.AppendChild(sect);
                }
                foreach (var b in blocks) body.AppendChild(b);
                if (i == sections.Count - 1) body.AppendChild(sect);
            }
            part.Document.Body = body;
            part.Document.Save();
        }

        private OpenXmlElement WriteBlock(Node n)
        {
            var p = n as Paragraph;
            if (p != null) return WriteParagraph(p);
            var t = n as Table;
            // Any block node other than a paragraph or a table gives null here and is left out of
            // the saved body. Aspose.Words saves every node type of its model.
            if (t == null) return null;
            var table = new W.Table();
            if (t.Props != null) table.AppendChild(t.Props.CloneNode(true));
            if (t.Grid != null) table.AppendChild(t.Grid.CloneNode(true));
            foreach (var row in t.Children.OfType<Row>())
            {
                var tr = new W.TableRow();
                if (row.Props != null) tr.AppendChild(row.Props.CloneNode(true));
                foreach (var cell in row.Children.OfType<Cell>())
                {
                    var tc = new W.TableCell();
                    if (cell.Props != null) tc.AppendChild(cell.Props.CloneNode(true));
                    foreach (var b in cell.Children.Select(WriteBlock).Where(b => b != null)) tc.AppendChild(b);
                    if (!tc.Elements<W.Paragraph>().Any()) tc.AppendChild(new W.Paragraph());
                    tr.AppendChild(tc);
                }
                table.AppendChild(tr);
            }
            return table;
        }

        private W.Paragraph WriteParagraph(Paragraph para)
        {
            var p = new W.Paragraph();
            if (para.Props != null) p.AppendChild(para.Props.CloneNode(true));
            foreach (var n in para.Children)
            {
                // Only runs, field characters, bookmarks and shapes are written. Any other inline
                // node is dropped without notice, while Aspose.Words saves all of a paragraph's
                // children.
                switch (n.NodeType)
                {
                    case NodeType.Run: p.AppendChild(WriteRun((Run)n)); break;
                    case NodeType.FieldStart:
                        inCode.Push(true);
                        p.AppendChild(FieldChar(n, W.FieldCharValues.Begin));
                        break;
                    case NodeType.FieldSeparator:
                        if (inCode.Count > 0) { inCode.Pop(); inCode.Push(false); }
                        p.AppendChild(FieldChar(n, W.FieldCharValues.Separate));
                        break;
                    case NodeType.FieldEnd:
                        if (inCode.Count > 0) inCode.Pop();
                        p.AppendChild(FieldChar(n, W.FieldCharValues.End));
                        break;
                    case NodeType.BookmarkStart:
                        if (firstStart[((BookmarkStart)n).Name] == n) p.AppendChild(new W.BookmarkStart { Id = BookmarkId(((BookmarkStart)n).Name).ToString(), Name = ((BookmarkStart)n).Name });
                        break;
                    case NodeType.BookmarkEnd:
                        if (lastEnd[((BookmarkEnd)n).Name] == n) p.AppendChild(new W.BookmarkEnd { Id = BookmarkId(((BookmarkEnd)n).Name).ToString() });
                        break;
                    case NodeType.Shape: p.AppendChild(WriteShape((Shape)n)); break;
                }
            }
            return p;
        }

        private int BookmarkId(string name)
        {
            int id;
            if (!bookmarkIds.TryGetValue(name, out id)) bookmarkIds[name] = id = bookmarkIds.Count;
            return id;
        }

        private static W.Run NewRun(Node n)
        {
            var r = new W.Run();
            if (n.Props != null) r.AppendChild(n.Props.CloneNode(true));
            return r;
        }

        private static W.Run FieldChar(Node n, W.FieldCharValues type)
        {
            var r = NewRun(n);
            r.AppendChild(new W.FieldChar { FieldCharType = type });
            return r;
        }

        private W.Run WriteRun(Run run)
        {
            var r = NewRun(run);
            if (inCode.Count > 0 && inCode.Peek())
            {
                r.AppendChild(new W.FieldCode(run.Text) { Space = SpaceProcessingModeValues.Preserve });
                return r;
            }
            var text = run.Text.Replace("\r\n", "\n");
            int start = 0;
            for (int i = 0; i <= text.Length; i++)
            {
                if (i < text.Length && "\t\n\r\v\f".IndexOf(text[i]) < 0) continue;
                if (i > start) r.AppendChild(new W.Text(text.Substring(start, i - start)) { Space = SpaceProcessingModeValues.Preserve });
                if (i < text.Length)
                {
                    if (text[i] == '\t') r.AppendChild(new W.TabChar());
                    else if (text[i] == '\f') r.AppendChild(new W.Break { Type = W.BreakValues.Page });
                    else r.AppendChild(new W.Break());
                }
                start = i + 1;
            }
            return r;
        }

        private W.Run WriteShape(Shape shape)
        {
            var r = NewRun(shape);
            if (shape.ImageBytes == null)
            {
                if (shape.Drawing != null) r.AppendChild(shape.Drawing.CloneNode(true));
                return r;
            }
            // The image is always stored as a PNG part, whatever format its bytes are in.
            // Aspose.Words keeps a picture in its own image format when it saves.
            var image = part.AddImagePart(ImagePartType.Png);
            using (var ms = new MemoryStream(shape.ImageBytes)) image.FeedData(ms);
            var id = part.GetIdOfPart(image);
            if (shape.Drawing != null)
            {
                var drawing = shape.Drawing.CloneNode(true);
                foreach (var blip in drawing.Descendants<A.Blip>()) blip.Embed = id;
                r.AppendChild(drawing);
                return r;
            }
            uint n = pictureId++;
            long cx = shape.WidthEmu, cy = shape.HeightEmu;
            r.AppendChild(new W.Drawing(
                new DW.Inline(
                    new DW.Extent { Cx = cx, Cy = cy },
                    new DW.DocProperties { Id = 1000 + n, Name = "Picture " + n },
                    new A.Graphic(new A.GraphicData(
                        new PIC.Picture(
                            new PIC.NonVisualPictureProperties(
                                new PIC.NonVisualDrawingProperties { Id = 0U, Name = "image" + n + ".png" },
                                new PIC.NonVisualPictureDrawingProperties()),
                            new PIC.BlipFill(new A.Blip { Embed = id }, new A.Stretch(new A.FillRectangle())),
                            new PIC.ShapeProperties(
                                new A.Transform2D(new A.Offset { X = 0L, Y = 0L }, new A.Extents { Cx = cx, Cy = cy }),
                                new A.PresetGeometry(new A.AdjustValueList()) { Preset = A.ShapeTypeValues.Rectangle })))
                    { Uri = "http://schemas.openxmlformats.org/drawingml/2006/picture" }))
                { DistanceFromTop = 0U, DistanceFromBottom = 0U, DistanceFromLeft = 0U, DistanceFromRight = 0U }));
            return r;
        }
    }
}
