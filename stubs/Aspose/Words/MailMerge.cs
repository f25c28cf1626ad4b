// Stand-in for Aspose.Words.Reporting (MailMerge, MergeImageFieldEventArgs/Handler) and the field work
// behind Document.UpdateFields: MERGEFIELD fields take values, TableStart:Name ... TableEnd:Name
// regions repeat once per row of the table of that name, DOCPROPERTY fields show custom properties.
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Text;
using Aspose.Words.Drawing;
using Aspose.Words.Fields;
using Aspose.Words.Tables;
using Wp = DocumentFormat.OpenXml.Wordprocessing;

namespace Aspose.Words.Reporting
{
    public delegate void MergeImageFieldEventHandler(object sender, MergeImageFieldEventArgs e);

    /// <summary>
    /// Only the Image property is read back after the handler runs. In Aspose.Words the handler can
    /// also give the picture through ImageFileName or ImageStream; this stub has neither.
    /// </summary>
    public class MergeImageFieldEventArgs : EventArgs
    {
        internal MergeImageFieldEventArgs(Document document, string fieldName, object fieldValue)
        {
            Document = document;
            FieldName = fieldName;
            FieldValue = fieldValue;
        }

        /// <summary>
        /// Document and FieldName are internal here. In Aspose.Words both are public on the event
        /// arguments, so a handler there can read them.
        /// </summary>
        internal Document Document { get; private set; }

        /// <summary>The field's name without its "Image:" prefix.</summary>
        internal string FieldName { get; private set; }

        public object FieldValue { get; private set; }

        /// <summary>Set by the handler: the picture to put where the field is.</summary>
        public Image Image { get; set; }
    }

    public class MailMerge
    {
        private readonly Document doc;

        internal MailMerge(Document doc) { this.doc = doc; }

        /// <summary>
        /// Raised for a merge field named "Image:Name", or one whose value is neither text nor a number,
        /// date or bool; the Image the handler sets takes the field's place.
        /// </summary>
        public event MergeImageFieldEventHandler MergeImageField;

        /// <summary>Puts values[i] in place of every merge field named fieldNames[i] (any case).</summary>
        public void Execute(string[] fieldNames, object[] values)
        {
            foreach (var f in FieldWork.Fields(doc))
            {
                var name = FieldWork.MergeFieldName(f);
                if (name == null) continue;
                int i = Array.FindIndex(fieldNames, n => string.Equals(n, FieldWork.Bare(name), StringComparison.OrdinalIgnoreCase));
                if (i >= 0) Merge(f, name, values[i]);
            }
        }

        /// <summary>Merges every table of the set that has a region of its name; child tables fill nested regions per parent row.</summary>
        public void ExecuteWithRegions(DataSet dataSet)
        {
            foreach (DataTable t in dataSet.Tables)
                if (t.ParentRelations.Count == 0) MergeRegions(doc, t, t.Rows.Cast<DataRow>());
            foreach (DataTable t in dataSet.Tables)
                if (t.ParentRelations.Count > 0) MergeRegions(doc, t, t.Rows.Cast<DataRow>());
        }

        /// <summary>Repeats each region named after the table once per row (and drops it when there are none).</summary>
        public void ExecuteWithRegions(DataTable dataTable)
        {
            MergeRegions(doc, dataTable, dataTable.Rows.Cast<DataRow>());
        }

        private void MergeRegions(CompositeNode scope, DataTable table, IEnumerable<DataRow> rows)
        {
            var rowList = rows.ToList();
            for (;;)
            {
                var fields = FieldWork.Fields(scope);
                var start = fields.FirstOrDefault(f => string.Equals(FieldWork.MergeFieldName(f), "TableStart:" + table.TableName, StringComparison.OrdinalIgnoreCase));
                if (start == null) return;
                var end = fields.SkipWhile(f => f != start).FirstOrDefault(f => string.Equals(FieldWork.MergeFieldName(f), "TableEnd:" + table.TableName, StringComparison.OrdinalIgnoreCase));
                if (end == null) throw new InvalidOperationException("The region " + table.TableName + " has no TableEnd.");
                var span = Span(start.Start, end.End);
                var parent = span[0].ParentNode;
                foreach (var row in rowList)
                {
                    var holder = new Body(doc);
                    foreach (var n in span) holder.AppendChild(n.Clone(true));
                    foreach (var f in FieldWork.Fields(holder))
                    {
                        var name = FieldWork.MergeFieldName(f);
                        if (name == null) continue;
                        if (string.Equals(name, "TableStart:" + table.TableName, StringComparison.OrdinalIgnoreCase)
                            || string.Equals(name, "TableEnd:" + table.TableName, StringComparison.OrdinalIgnoreCase))
                            FieldWork.Replace(f, null);
                    }
                    foreach (DataRelation rel in table.ChildRelations)
                        MergeRegions(holder, rel.ChildTable, row.GetChildRows(rel));
                    foreach (var f in FieldWork.Fields(holder))
                    {
                        var name = FieldWork.MergeFieldName(f);
                        if (name != null && table.Columns.Contains(FieldWork.Bare(name))) Merge(f, name, row[FieldWork.Bare(name)]);
                    }
                    foreach (var n in holder.Children.ToList()) parent.InsertBefore(n, span[0]);
                }
                foreach (var n in span) n.Remove();
            }
        }

        // The nodes the region takes: the table row holding both ends, or the siblings from the
        // one holding the start to the one holding the end.
        private static List<Node> Span(Node start, Node end)
        {
            Func<Node, Row> rowOf = n => { for (var p = n.ParentNode; p != null; p = p.ParentNode) if (p is Row) return (Row)p; return null; };
            var r = rowOf(start);
            if (r != null && r == rowOf(end)) return new List<Node> { r };
            var chain = new List<Node>();
            for (Node n = start; n != null; n = n.ParentNode) chain.Add(n);
            Node b = end;
            while (!chain.Contains(b.ParentNode)) b = b.ParentNode;
            var common = b.ParentNode;
            var a = chain[chain.IndexOf(common) - 1];
            int i = common.Children.IndexOf(a), j = common.Children.IndexOf(b);
            return common.Children.GetRange(i, j - i + 1);
        }

        private void Merge(Field f, string name, object value)
        {
            bool image = name.StartsWith("Image:", StringComparison.OrdinalIgnoreCase) || value is Image
                || (value != null && value != DBNull.Value && !(value is string) && !(value is IConvertible));
            if (!image)
            {
                FieldWork.Replace(f, Convert.ToString(value == DBNull.Value ? null : value) ?? "");
                return;
            }
            var e = new MergeImageFieldEventArgs(doc, FieldWork.Bare(name), value);
            if (value is Image) e.Image = (Image)value;
            if (MergeImageField != null) MergeImageField(this, e);
            if (e.Image == null) { FieldWork.Replace(f, null); return; }
            var shape = new Shape(doc);
            using (var ms = new MemoryStream()) { e.Image.Save(ms, ImageFormat.Png); shape.ImageBytes = ms.ToArray(); }
            float dx = e.Image.HorizontalResolution > 0 ? e.Image.HorizontalResolution : 96, dy = e.Image.VerticalResolution > 0 ? e.Image.VerticalResolution : 96;
            shape.WidthEmu = (long)(e.Image.Width * 914400.0 / dx);
            shape.HeightEmu = (long)(e.Image.Height * 914400.0 / dy);
            FieldWork.Replace(f, shape);
        }
    }
}

namespace Aspose.Words
{
    /// <summary>One field: its start, separator (or null) and end nodes, and its code.</summary>
    internal class Field
    {
        public FieldStart Start;
        public FieldSeparator Separator;
        public FieldEnd End;
        public readonly StringBuilder Code = new StringBuilder();
    }

    internal static class FieldWork
    {
        /// <summary>The fields under root, in document order.</summary>
        public static List<Field> Fields(CompositeNode root)
        {
            var all = new List<Field>();
            var open = new Stack<Field>();
            foreach (var n in root.Descendants())
            {
                if (n is FieldStart) { var f = new Field { Start = (FieldStart)n }; all.Add(f); open.Push(f); }
                else if (n is FieldSeparator && open.Count > 0) open.Peek().Separator = (FieldSeparator)n;
                else if (n is FieldEnd && open.Count > 0) open.Pop().End = (FieldEnd)n;
                else if (n is Run && open.Count > 0 && open.Peek().Separator == null) open.Peek().Code.Append(((Run)n).Text);
            }
            return all.Where(f => f.End != null).ToList();
        }

        internal static string[] Words(string code)
        {
            var words = new List<string>();
            var s = code.Trim();
            int i = 0;
            while (i < s.Length)
            {
                if (char.IsWhiteSpace(s[i])) { i++; continue; }
                int j;
                if (s[i] == '"') { j = s.IndexOf('"', i + 1); if (j < 0) j = s.Length; words.Add(s.Substring(i + 1, j - i - 1)); i = j + 1; }
                else { j = i; while (j < s.Length && !char.IsWhiteSpace(s[j])) j++; words.Add(s.Substring(i, j - i)); i = j; }
            }
            return words.ToArray();
        }

        /// <summary>The name of a MERGEFIELD (with any "Image:" or "TableStart:" prefix), else null.</summary>
        public static string MergeFieldName(Field f)
        {
            var w = Words(f.Code.ToString());
            return w.Length >= 2 && w[0].Equals("MERGEFIELD", StringComparison.OrdinalIgnoreCase) ? w[1] : null;
        }

        /// <summary>The name without an "Image:" prefix.</summary>
        public static string Bare(string name)
        {
            return name.StartsWith("Image:", StringComparison.OrdinalIgnoreCase) ? name.Substring(6) : name;
        }

        private static OpenXmlProps ResultProps(Field f)
        {
            Node n = f.Separator != null ? f.Separator.NextSibling : null;
            for (; n != null && n != f.End; n = n.NextSibling) if (n is Run && n.Props != null) return new OpenXmlProps(n.Props);
            return new OpenXmlProps(f.Start.Props);
        }

        /// <summary>Puts text (a string), a node, or nothing (null) in the place of the whole field.</summary>
        public static void Replace(Field f, object with)
        {
            var props = ResultProps(f);
            var parent = f.Start.ParentNode;
            Node put = with as Node;
            if (with is string) put = new Run(f.Start.Document, (string)with);
            if (put != null)
            {
                if (put.Props == null && props.Value != null) put.Props = props.Value.CloneNode(true);
                parent.InsertBefore(put, f.Start);
            }
            if (f.End.ParentNode == parent)
            {
                int i = parent.Children.IndexOf(f.Start), j = parent.Children.IndexOf(f.End);
                foreach (var n in parent.Children.GetRange(i, j - i + 1)) n.Remove();
                return;
            }
            // a field over several paragraphs: remove the leaves from its start to its end
            var leaves = new List<Node>();
            for (Node n = f.Start; n != null && n != f.End; n = n.NextPreOrder(f.Start.Document))
                if (!n.IsComposite) leaves.Add(n);
            foreach (var n in leaves) n.Remove();
            f.End.Remove();
        }

        /// <summary>Sets the result of each DOCPROPERTY field to its custom property's value.</summary>
        public static void UpdateDocProperties(Document doc)
        {
            // Only DOCPROPERTY fields that name a custom property are updated; a field naming any
            // other property keeps its old result. Aspose.Words' Document.UpdateFields also
            // recalculates other field types, and DOCPROPERTY there can show built-in properties
            // too.
            foreach (var f in Fields(doc))
            {
                var w = Words(f.Code.ToString());
                if (w.Length < 2 || !w[0].Equals("DOCPROPERTY", StringComparison.OrdinalIgnoreCase)) continue;
                var value = doc.CustomDocumentProperties.Text(w[1]);
                if (value == null) continue;
                var props = ResultProps(f);
                var parent = f.End.ParentNode;
                if (f.Separator == null)
                {
                    f.Separator = new FieldSeparator(doc) { Props = f.Start.Props == null ? null : f.Start.Props.CloneNode(true) };
                    parent.InsertBefore(f.Separator, f.End);
                }
                if (f.Separator.ParentNode == parent)
                    for (var n = f.Separator.NextSibling; n != null && n != f.End; n = f.Separator.NextSibling) n.Remove();
                var run = new Run(doc, value) { Props = props.Value == null ? null : props.Value.CloneNode(true) };
                parent.InsertBefore(run, f.End);
            }
        }
    }

    /// <summary>DOCPROPERTY fields in headers and footers, which stay as WordprocessingML (not nodes).</summary>
    internal static class HeaderFooterFields
    {
        public static void Update(Document doc, DocumentFormat.OpenXml.Packaging.MainDocumentPart part)
        {
            var roots = part.HeaderParts.Select(h => (DocumentFormat.OpenXml.OpenXmlPartRootElement)h.Header)
                .Concat(part.FooterParts.Select(f => (DocumentFormat.OpenXml.OpenXmlPartRootElement)f.Footer)).ToList();
            foreach (var root in roots)
            {
                foreach (var f in root.Descendants<Wp.SimpleField>())
                {
                    var value = Value(doc, f.Instruction == null ? "" : f.Instruction.Value);
                    if (value != null) SetTexts(f.Descendants<Wp.Text>().ToList(), value);
                }
                var open = new Stack<Tuple<StringBuilder, List<Wp.Text>, bool[]>>();
                foreach (var e in root.Descendants())
                {
                    var ch = e as Wp.FieldChar;
                    if (ch != null && ch.FieldCharType != null)
                    {
                        if (ch.FieldCharType.Value == Wp.FieldCharValues.Begin) open.Push(Tuple.Create(new StringBuilder(), new List<Wp.Text>(), new bool[1]));
                        else if (ch.FieldCharType.Value == Wp.FieldCharValues.Separate && open.Count > 0) open.Peek().Item3[0] = true;
                        else if (ch.FieldCharType.Value == Wp.FieldCharValues.End && open.Count > 0)
                        {
                            var f = open.Pop();
                            var value = Value(doc, f.Item1.ToString());
                            if (value != null) SetTexts(f.Item2, value);
                        }
                    }
                    else if (e is Wp.FieldCode && open.Count > 0 && !open.Peek().Item3[0]) open.Peek().Item1.Append(e.InnerText);
                    else if (e is Wp.Text && open.Count == 1 && open.Peek().Item3[0]) open.Peek().Item2.Add((Wp.Text)e);
                }
                root.Save();
            }
        }

        private static string Value(Document doc, string code)
        {
            var w = FieldWork.Words(code);
            if (w.Length < 2 || !w[0].Equals("DOCPROPERTY", StringComparison.OrdinalIgnoreCase)) return null;
            return doc.CustomDocumentProperties.Text(w[1]);
        }

        private static void SetTexts(List<Wp.Text> texts, string value)
        {
            if (texts.Count == 0) return;
            texts[0].Text = value;
            texts[0].Space = DocumentFormat.OpenXml.SpaceProcessingModeValues.Preserve;
            foreach (var t in texts.Skip(1)) t.Text = "";
        }
    }

    internal class OpenXmlProps
    {
        public readonly DocumentFormat.OpenXml.OpenXmlElement Value;
        public OpenXmlProps(DocumentFormat.OpenXml.OpenXmlElement value) { Value = value; }
    }
}
