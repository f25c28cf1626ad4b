// Stand-in for Aspose.Slides (TextFrame, Paragraphs, Paragraph, Portions, Portion): the members the
// code calls, over DrawingML paragraphs (a:p) and runs (a:r).
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DocumentFormat.OpenXml;
using A = DocumentFormat.OpenXml.Drawing;

namespace Aspose.Slides
{
    public class TextFrame
    {
        private readonly OpenXmlCompositeElement body;

        internal TextFrame(OpenXmlCompositeElement body) { this.body = body; }

        public Paragraphs Paragraphs { get { return new Paragraphs(body); } }

        /// <summary>The paragraphs' texts, joined by "\r".</summary>
        public string Text
        {
            get { return string.Join("\r", body.Elements<A.Paragraph>().Select(p => new Paragraph(p).Text).ToArray()); }
        }
    }

    public class Paragraphs : IEnumerable
    {
        private readonly OpenXmlCompositeElement body;

        internal Paragraphs(OpenXmlCompositeElement body) { this.body = body; }

        private List<A.Paragraph> List { get { return body.Elements<A.Paragraph>().ToList(); } }

        public int Count { get { return List.Count; } }

        public Paragraph this[int index] { get { return new Paragraph(List[index]); } }

        /// <summary>Adds the paragraph after the last one.</summary>
        public void Add(Paragraph paragraph)
        {
            var e = paragraph.Element.Parent == null ? paragraph.Element : (A.Paragraph)paragraph.Element.CloneNode(true);
            var last = List.LastOrDefault();
            if (last != null) body.InsertAfter(e, last); else body.AppendChild(e);
            paragraph.Element = e;
        }

        public void RemoveAt(int index) { List[index].Remove(); }

        public IEnumerator GetEnumerator() { return List.Select(p => new Paragraph(p)).ToList().GetEnumerator(); }
    }

    public class Paragraph
    {
        internal A.Paragraph Element;

        internal Paragraph(A.Paragraph element) { Element = element; }

        /// <summary>A copy of the paragraph with its formatting and portions, in no text frame yet.</summary>
        public Paragraph(Paragraph paragraph) { Element = (A.Paragraph)paragraph.Element.CloneNode(true); }

        public Portions Portions { get { return new Portions(this); } }

        /// <summary>The outline level (0 is the top).</summary>
        public short Depth
        {
            get
            {
                var pr = Element.ParagraphProperties;
                return (short)(pr == null || pr.Level == null ? 0 : pr.Level.Value);
            }
            set
            {
                if (Element.ParagraphProperties == null) Element.PrependChild(new A.ParagraphProperties());
                Element.ParagraphProperties.Level = value;
            }
        }

        internal string Text { get { return string.Concat(Element.Elements<A.Run>().Select(r => r.Text == null ? "" : r.Text.Text)); } }
    }

    public class Portions : IEnumerable
    {
        private readonly Paragraph paragraph;

        internal Portions(Paragraph paragraph) { this.paragraph = paragraph; }

        private List<A.Run> List { get { return paragraph.Element.Elements<A.Run>().ToList(); } }

        public int Count { get { return List.Count; } }

        public Portion this[int index] { get { return new Portion(List[index]); } }

        /// <summary>Removes every portion (and line break) of the paragraph.</summary>
        public void Clear()
        {
            foreach (var e in paragraph.Element.ChildElements.Where(e => e is A.Run || e is A.Break || e is A.Field).ToList()) e.Remove();
        }

        /// <summary>Adds the portion after the last one.</summary>
        public void Add(Portion portion)
        {
            var e = portion.Element.Parent == null ? portion.Element : (A.Run)portion.Element.CloneNode(true);
            var end = paragraph.Element.GetFirstChild<A.EndParagraphRunProperties>();
            if (end != null) paragraph.Element.InsertBefore(e, end); else paragraph.Element.AppendChild(e);
            portion.Element = e;
        }

        public IEnumerator GetEnumerator() { return List.Select(r => new Portion(r)).ToList().GetEnumerator(); }
    }

    public class Portion
    {
        internal A.Run Element;

        internal Portion(A.Run element) { Element = element; }

        /// <summary>A new portion with this text and no formatting of its own.</summary>
        public Portion(string text) { Element = new A.Run(new A.Text(text ?? "")); }

        /// <summary>A copy of the portion with its formatting and text.</summary>
        public Portion(Portion portion) { Element = (A.Run)portion.Element.CloneNode(true); }

        public string Text
        {
            get { return Element.Text == null ? "" : Element.Text.Text; }
            set
            {
                if (Element.Text == null) Element.AppendChild(new A.Text());
                Element.Text.Text = value ?? "";
            }
        }
    }
}
