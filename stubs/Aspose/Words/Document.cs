// Stand-in for Aspose.Words (DocumentBase, Document): the members the code calls. A document is
// WordprocessingML read through DocumentFormat.OpenXml into the node tree of Nodes.cs, whatever
// name its file has (.doc included); Save writes the tree back into a copy of the file it came from.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Aspose.Words.Drawing;
using Aspose.Words.Fields;
using Aspose.Words.Properties;
using Aspose.Words.Reporting;
using Aspose.Words.Tables;
using DocumentFormat.OpenXml;
using DocumentFormat.OpenXml.Packaging;
using W = DocumentFormat.OpenXml.Wordprocessing;

namespace Aspose.Words
{
    public abstract class DocumentBase : CompositeNode
    {
        internal DocumentBase() : base(null) { Owner = this; }

        /// <summary>A copy of a node of another document (with its children when isImportChildren), made part of this one.</summary>
        public Node ImportNode(Node srcNode, bool isImportChildren)
        {
            return ImportNode(srcNode, isImportChildren, ImportFormatMode.UseDestinationStyles);
        }

        /// <summary>As ImportNode; the copy keeps the style names it had, which take this document's styles of those names.</summary>
        public Node ImportNode(Node srcNode, bool isImportChildren, ImportFormatMode importFormatMode)
        {
            // importFormatMode is ignored, so KeepSourceFormatting acts like UseDestinationStyles,
            // whereas in Aspose.Words that mode brings the source document's styles over with the
            // node.
            var copy = srcNode.Clone(isImportChildren);
            copy.SetOwner(this);
            return copy;
        }
    }

    public class Document : DocumentBase
    {
        private readonly byte[] package;

        public Document(string fileName)
        {
            package = File.ReadAllBytes(fileName);
            OriginalFileName = Path.GetFullPath(fileName);
            CustomDocumentProperties = new CustomDocumentProperties();
            MailMerge = new MailMerge(this);
            // WordprocessingDocument.Open reads only an Open XML package, so a binary Word 97-2003
            // .doc fails here, while Aspose.Words loads DOC, RTF and other formats.
            using (var ms = new MemoryStream(package))
            using (var doc = WordprocessingDocument.Open(ms, false))
            {
                new Reader(this, doc.MainDocumentPart).ReadBody();
                if (doc.CustomFilePropertiesPart != null) CustomDocumentProperties.Read(doc.CustomFilePropertiesPart.Properties);
            }
        }

        public override NodeType NodeType { get { return NodeType.Document; } }

        /// <summary>The full path of the file the document was read from.</summary>
        public string OriginalFileName { get; private set; }

        public CustomDocumentProperties CustomDocumentProperties { get; private set; }

        public MailMerge MailMerge { get; private set; }

        public SectionCollection Sections { get { return new SectionCollection(this); } }

        public Section FirstSection { get { return Children.OfType<Section>().FirstOrDefault(); } }

        public Section LastSection { get { return Children.OfType<Section>().LastOrDefault(); } }

        public Range Range { get { return new Range(this); } }

        /// <summary>Only "//NodeTypeName" is understood: every node of that type, in document order.</summary>
        public NodeList SelectNodes(string xpath)
        {
            if (!xpath.StartsWith("//")) throw new NotSupportedException("Only //NodeType paths are understood: " + xpath);
            var name = xpath.Substring(2);
            return new NodeList(Descendants().Where(n => n.NodeType.ToString() == name).ToList());
        }

        /// <summary>Sets the result of each DOCPROPERTY field to the value of that custom property.</summary>
        public void UpdateFields()
        {
            FieldWork.UpdateDocProperties(this);
            fieldsUpdated = true;
        }

        // headers and footers are updated on Save, where their WordprocessingML is at hand
        private bool fieldsUpdated;

        /// <summary>The number of pages the document takes when laid out for printing or PDF.</summary>
        public int PageCount { get { return Layout.Pages(this).Count; } }

        /// <summary>Writes the document (WordprocessingML) to the file.</summary>
        public void Save(string fileName)
        {
            // The file always gets WordprocessingML whatever its extension, whereas Aspose.Words
            // picks the format from the extension, so a .pdf name there gives a PDF.
            using (var ms = new MemoryStream())
            {
                ms.Write(package, 0, package.Length);
                using (var doc = WordprocessingDocument.Open(ms, true))
                {
                    new Writer(this, doc.MainDocumentPart).WriteBody();
                    if (fieldsUpdated) HeaderFooterFields.Update(this, doc.MainDocumentPart);
                    if (doc.CustomFilePropertiesPart != null) doc.DeletePart(doc.CustomFilePropertiesPart);
                    if (CustomDocumentProperties.Count > 0)
                    {
                        var part = doc.AddCustomFilePropertiesPart();
                        part.Properties = CustomDocumentProperties.ToXml();
                    }
                }
                File.WriteAllBytes(fileName, ms.ToArray());
            }
        }

        /// <summary>Writes the document, laid out in pages, to a PDF file.</summary>
        public void SaveToPdf(string fileName) { PdfWriter.Write(Layout.Pages(this), fileName); }
    }

    /// <summary>Reads a WordprocessingML body into nodes.</summary>
    internal class Reader
    {
        private readonly Document doc;
        private readonly MainDocumentPart part;
        private readonly Dictionary<string, string> bookmarkNames = new Dictionary<string, string>();

        public Reader(Document doc, MainDocumentPart part)
        {
            this.doc = doc;
            this.part = part;
        }

        private Section NewSection()
        {
            var s = new Section(doc);
            s.AppendChild(new Body(doc));
            doc.AppendChild(s);
            return s;
        }

        public void ReadBody()
        {
            var section = NewSection();
            var body = part.Document.Body;
            foreach (var e in Blocks(body.ChildElements))
            {
                if (e is W.SectionProperties) { section.Props = e.CloneNode(true); continue; }
                var p = e as W.Paragraph;
                var sect = p == null || p.ParagraphProperties == null ? null : p.ParagraphProperties.SectionProperties;
                ReadBlock(section.Body, e);
                if (sect != null)
                {
                    section.Props = sect.CloneNode(true);
                    section = NewSection();
                }
            }
            if (!section.Body.HasChildNodes && section.Props == null && doc.Children.Count > 1) section.Remove();
        }

        // Block-level elements, with content controls and custom XML opened up.
        private static IEnumerable<OpenXmlElement> Blocks(IEnumerable<OpenXmlElement> elements)
        {
            foreach (var e in elements)
            {
                // Content controls and custom XML keep only their contents here, with no node of
                // their own; Aspose.Words keeps them as StructuredDocumentTag and CustomXmlMarkup
                // nodes around their content.
                if (e is W.SdtBlock) { foreach (var c in Blocks(((W.SdtBlock)e).SdtContentBlock.ChildElements)) yield return c; }
                else if (e is W.CustomXmlBlock) { foreach (var c in Blocks(e.ChildElements)) yield return c; }
                else yield return e;
            }
        }

        private void ReadBlock(CompositeNode parent, OpenXmlElement e)
        {
            if (e is W.Paragraph) parent.AppendChild(ReadParagraph((W.Paragraph)e));
            else if (e is W.Table) parent.AppendChild(ReadTable((W.Table)e));
        }

        private Table ReadTable(W.Table t)
        {
            var table = new Table(doc);
            table.Props = t.GetFirstChild<W.TableProperties>() == null ? null : t.GetFirstChild<W.TableProperties>().CloneNode(true);
            table.Grid = t.GetFirstChild<W.TableGrid>() == null ? null : t.GetFirstChild<W.TableGrid>().CloneNode(true);
            foreach (var tr in t.Elements<W.TableRow>())
            {
                var row = new Row(doc);
                row.Props = tr.TableRowProperties == null ? null : tr.TableRowProperties.CloneNode(true);
                foreach (var tc in tr.Elements<W.TableCell>())
                {
                    var cell = new Cell(doc);
                    cell.Props = tc.TableCellProperties == null ? null : tc.TableCellProperties.CloneNode(true);
                    foreach (var e in Blocks(tc.ChildElements)) ReadBlock(cell, e);
                    row.AppendChild(cell);
                }
                table.AppendChild(row);
            }
            return table;
        }

        private Paragraph ReadParagraph(W.Paragraph p)
        {
            var para = new Paragraph(doc);
            if (p.ParagraphProperties != null)
            {
                var pr = (W.ParagraphProperties)p.ParagraphProperties.CloneNode(true);
                if (pr.SectionProperties != null) pr.SectionProperties.Remove();
                para.Props = pr;
            }
            ReadInline(para, p.ChildElements);
            return para;
        }

        private void ReadInline(Paragraph para, IEnumerable<OpenXmlElement> elements)
        {
            foreach (var e in elements)
            {
                // Hyperlinks and w:ins are flattened into plain runs, where Aspose.Words keeps
                // hyperlinks as HYPERLINK fields and insertions as revisions; deleted runs
                // (w:del), math and other elements not matched below are dropped.
                if (e is W.Run) ReadRun(para, (W.Run)e);
                else if (e is W.BookmarkStart)
                {
                    var b = (W.BookmarkStart)e;
                    bookmarkNames[b.Id] = b.Name;
                    para.AppendChild(new BookmarkStart(doc, b.Name));
                }
                else if (e is W.BookmarkEnd)
                {
                    string name;
                    if (bookmarkNames.TryGetValue(((W.BookmarkEnd)e).Id, out name)) para.AppendChild(new BookmarkEnd(doc, name));
                }
                else if (e is W.SimpleField)
                {
                    var f = (W.SimpleField)e;
                    var firstRun = f.Descendants<W.Run>().FirstOrDefault();
                    var rPr = firstRun == null || firstRun.RunProperties == null ? null : firstRun.RunProperties.CloneNode(true);
                    para.AppendChild(new FieldStart(doc) { Props = rPr });
                    para.AppendChild(new Run(doc, " " + f.Instruction.Value + " ") { Props = rPr == null ? null : rPr.CloneNode(true) });
                    para.AppendChild(new FieldSeparator(doc) { Props = rPr == null ? null : rPr.CloneNode(true) });
                    ReadInline(para, f.ChildElements);
                    para.AppendChild(new FieldEnd(doc) { Props = rPr == null ? null : rPr.CloneNode(true) });
                }
                else if (e is W.SdtRun) ReadInline(para, ((W.SdtRun)e).SdtContentRun.ChildElements);
                else if (e is W.Hyperlink || e is W.CustomXmlRun || e is W.InsertedRun)
                    ReadInline(para, e.ChildElements);
            }
        }

        private void ReadRun(Paragraph para, W.Run r)
        {
            var text = new System.Text.StringBuilder();
            Func<OpenXmlElement> props = () => r.RunProperties == null ? null : r.RunProperties.CloneNode(true);
            Action flush = () =>
            {
                if (text.Length == 0) return;
                para.AppendChild(new Run(doc, text.ToString()) { Props = props() });
                text.Clear();
            };
            foreach (var e in r.ChildElements)
            {
                // Symbols (w:sym), non-breaking hyphens, VML pictures (w:pict) and other run
                // children not matched below add nothing, and a column break becomes '\v', though
                // Aspose.Words gives it the character 14 (ControlChar.ColumnBreak).
                if (e is W.Text) text.Append(e.InnerText);
                else if (e is W.TabChar) text.Append('\t');
                else if (e is W.Break) text.Append(((W.Break)e).Type != null && ((W.Break)e).Type.Value == W.BreakValues.Page ? '\f' : '\v');
                else if (e is W.CarriageReturn) text.Append('\v');
                else if (e is W.FieldCode) { flush(); para.AppendChild(new Run(doc, e.InnerText) { Props = props() }); }
                else if (e is W.FieldChar)
                {
                    flush();
                    var type = ((W.FieldChar)e).FieldCharType.Value;
                    Node n = type == W.FieldCharValues.Begin ? (Node)new FieldStart(doc)
                        : type == W.FieldCharValues.Separate ? (Node)new FieldSeparator(doc) : new FieldEnd(doc);
                    n.Props = props();
                    para.AppendChild(n);
                }
                else if (e is W.Drawing)
                {
                    flush();
                    var shape = new Shape(doc) { Props = props(), Drawing = e.CloneNode(true) };
                    var ext = e.Descendants<DocumentFormat.OpenXml.Drawing.Wordprocessing.Extent>().FirstOrDefault();
                    if (ext != null) { shape.WidthEmu = ext.Cx; shape.HeightEmu = ext.Cy; }
                    var blip = e.Descendants<DocumentFormat.OpenXml.Drawing.Blip>().FirstOrDefault();
                    if (blip != null && blip.Embed != null)
                    {
                        var image = part.GetPartById(blip.Embed) as ImagePart;
                        if (image != null)
                            using (var s = image.GetStream())
                            using (var ms = new MemoryStream()) { s.CopyTo(ms); shape.ImageBytes = ms.ToArray(); }
                    }
                    para.AppendChild(shape);
                }
            }
            flush();
        }
    }
}
