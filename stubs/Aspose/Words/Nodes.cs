// Stand-in for Aspose.Words (the node tree: Node, CompositeNode, NodeType, NodeCollection, NodeList,
// Section, Body, Paragraph, Run, BookmarkStart/End, Bookmark, Range): the members the code calls.
// Each node keeps the WordprocessingML properties (w:pPr, w:rPr, ...) it was read with.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DocumentFormat.OpenXml;
using Aspose.Words.Fields;

namespace Aspose.Words
{
    public enum NodeType
    {
        Document, Section, Body, Paragraph, Run, BookmarkStart, BookmarkEnd,
        FieldStart, FieldSeparator, FieldEnd, Table, Row, Cell, Shape
    }

    public enum ImportFormatMode { UseDestinationStyles }

    public abstract class Node
    {
        internal CompositeNode Parent;
        internal DocumentBase Owner;
        /// <summary>The node's WordprocessingML properties (w:pPr, w:rPr, w:tblPr, ...), or null.</summary>
        internal OpenXmlElement Props;

        internal Node(DocumentBase doc) { Owner = doc; }

        public abstract NodeType NodeType { get; }

        public virtual bool IsComposite { get { return false; } }

        public CompositeNode ParentNode { get { return Parent; } }

        public DocumentBase Document { get { return Owner; } }

        /// <summary>The nearest enclosing node of the given type, or null.</summary>
        public CompositeNode GetAncestor(NodeType ancestorType)
        {
            for (var p = Parent; p != null; p = p.Parent) if (p.NodeType == ancestorType) return p;
            return null;
        }

        public Node NextSibling
        {
            get
            {
                if (Parent == null) return null;
                int i = Parent.Children.IndexOf(this);
                return i + 1 < Parent.Children.Count ? Parent.Children[i + 1] : null;
            }
        }

        internal Node PreviousSibling
        {
            get
            {
                if (Parent == null) return null;
                int i = Parent.Children.IndexOf(this);
                return i > 0 ? Parent.Children[i - 1] : null;
            }
        }

        /// <summary>The next node in document order within rootNode, or null.</summary>
        public Node NextPreOrder(Node rootNode)
        {
            var c = this as CompositeNode;
            if (c != null && c.Children.Count > 0) return c.Children[0];
            for (Node n = this; n != null && n != rootNode; n = n.Parent)
                if (n.NextSibling != null) return n.NextSibling;
            return null;
        }

        /// <summary>The previous node in document order within rootNode, or null.</summary>
        public Node PreviousPreOrder(Node rootNode)
        {
            if (this == rootNode) return null;
            var prev = PreviousSibling;
            if (prev == null) return Parent;
            for (var c = prev as CompositeNode; c != null && c.Children.Count > 0; c = prev as CompositeNode)
                prev = c.Children[c.Children.Count - 1];
            return prev;
        }

        /// <summary>Takes the node out of its parent.</summary>
        public void Remove()
        {
            if (Parent != null) Parent.Children.Remove(this);
            Parent = null;
        }

        /// <summary>A copy of the node (with copies of its children when isCloneChildren), in no parent.</summary>
        public Node Clone(bool isCloneChildren)
        {
            var copy = (Node)MemberwiseClone();
            copy.Parent = null;
            copy.Props = Props == null ? null : Props.CloneNode(true);
            copy.CopyState();
            var c = copy as CompositeNode;
            if (c != null)
            {
                var from = ((CompositeNode)this).Children;
                c.Children = new List<Node>();
                if (isCloneChildren) foreach (var child in from) c.AppendChild(child.Clone(true));
            }
            return copy;
        }

        internal virtual void CopyState() { }

        internal void SetOwner(DocumentBase doc)
        {
            Owner = doc;
            var c = this as CompositeNode;
            if (c != null) foreach (var child in c.Children) child.SetOwner(doc);
        }

        /// <summary>The text of the node: runs' texts, with "\r" after each paragraph.</summary>
        internal virtual string AllText { get { return ""; } }
    }

    public abstract class CompositeNode : Node
    {
        internal List<Node> Children = new List<Node>();

        internal CompositeNode(DocumentBase doc) : base(doc) { }

        public override bool IsComposite { get { return true; } }

        public bool HasChildNodes { get { return Children.Count > 0; } }

        public Node FirstChild { get { return Children.Count > 0 ? Children[0] : null; } }

        /// <summary>The child nodes; enumeration goes over the children as they were when it began.</summary>
        public NodeCollection ChildNodes { get { return new NodeCollection(this); } }

        /// <summary>Moves the node (out of any parent it has) to the end of this node's children.</summary>
        public Node AppendChild(Node newChild)
        {
            return Insert(Children.Count, newChild);
        }

        /// <summary>Moves the node (out of any parent it has) to the start of this node's children.</summary>
        public Node PrependChild(Node newChild)
        {
            return Insert(0, newChild);
        }

        internal Node Insert(int index, Node child)
        {
            if (child.Parent != null)
            {
                if (child.Parent == this && Children.IndexOf(child) < index) index--;
                child.Remove();
            }
            Children.Insert(Math.Min(index, Children.Count), child);
            child.Parent = this;
            // A node made by another document is taken over silently by resetting its owner.
            // Aspose.Words throws an ArgumentException here and needs the node brought in with
            // DocumentBase.ImportNode first.
            if (child.Owner != Owner) child.SetOwner(Owner);
            return child;
        }

        internal void InsertAfter(Node child, Node reference) { Insert(Children.IndexOf(reference) + 1, child); }

        /// <summary>
        /// A null reference gives IndexOf -1, and List.Insert then throws. Aspose.Words'
        /// InsertBefore instead puts the node at the end of the children when the reference is
        /// null.
        /// </summary>
        internal void InsertBefore(Node child, Node reference) { Insert(Children.IndexOf(reference), child); }

        internal IEnumerable<Node> Descendants()
        {
            foreach (var c in Children)
            {
                yield return c;
                var cc = c as CompositeNode;
                if (cc != null) foreach (var d in cc.Descendants()) yield return d;
            }
        }

        internal override string AllText { get { return string.Concat(Children.Select(c => c.AllText)); } }
    }

    public class NodeCollection : IEnumerable
    {
        private readonly CompositeNode parent;

        internal NodeCollection(CompositeNode parent) { this.parent = parent; }

        public IEnumerator GetEnumerator() { return parent.Children.ToList().GetEnumerator(); }
    }

    /// <summary>The nodes SelectNodes found.</summary>
    public class NodeList : IEnumerable
    {
        private readonly List<Node> nodes;

        internal NodeList(List<Node> nodes) { this.nodes = nodes; }

        public IEnumerator GetEnumerator() { return nodes.GetEnumerator(); }
    }

    public class Section : CompositeNode
    {
        internal Section(DocumentBase doc) : base(doc) { }

        public override NodeType NodeType { get { return NodeType.Section; } }

        public Body Body { get { return Children.OfType<Body>().FirstOrDefault(); } }

        /// <summary>Moves copies of the section's body content to the end of this section's body.</summary>
        public void AppendContent(Section sourceSection)
        {
            foreach (var n in sourceSection.Body.Children.ToList())
            {
                var copy = n.Clone(true);
                copy.SetOwner(Owner);
                Body.AppendChild(copy);
            }
        }
    }

    public class SectionCollection : IEnumerable
    {
        private readonly DocumentBase doc;

        internal SectionCollection(DocumentBase doc) { this.doc = doc; }

        private List<Section> List { get { return doc.Children.OfType<Section>().ToList(); } }

        public Section this[int index] { get { return List[index]; } }

        public IEnumerator GetEnumerator() { return List.GetEnumerator(); }
    }

    public class Body : CompositeNode
    {
        internal Body(DocumentBase doc) : base(doc) { }

        public override NodeType NodeType { get { return NodeType.Body; } }

        public Paragraph FirstParagraph { get { return Children.OfType<Paragraph>().FirstOrDefault(); } }

        public Paragraph LastParagraph { get { return Children.OfType<Paragraph>().LastOrDefault(); } }
    }

    public class Paragraph : CompositeNode
    {
        internal Paragraph(DocumentBase doc) : base(doc) { }

        public override NodeType NodeType { get { return NodeType.Paragraph; } }

        internal override string AllText { get { return base.AllText + "\r"; } }
    }

    public class Run : Node
    {
        private string text;

        internal Run(DocumentBase doc, string text) : base(doc) { this.text = text; }

        public override NodeType NodeType { get { return NodeType.Run; } }

        public string Text { get { return text; } set { text = value ?? ""; } }

        internal override string AllText { get { return text; } }
    }

    public class BookmarkStart : Node
    {
        internal BookmarkStart(DocumentBase doc, string name) : base(doc) { Name = name; }

        public override NodeType NodeType { get { return NodeType.BookmarkStart; } }

        public string Name { get; set; }
    }

    public class BookmarkEnd : Node
    {
        internal BookmarkEnd(DocumentBase doc, string name) : base(doc) { Name = name; }

        public override NodeType NodeType { get { return NodeType.BookmarkEnd; } }

        public string Name { get; set; }
    }

    /// <summary>A bookmark: its start and end nodes.</summary>
    public class Bookmark
    {
        internal Bookmark(BookmarkStart start, BookmarkEnd end)
        {
            BookmarkStart = start;
            BookmarkEnd = end;
        }

        /// <summary>
        /// Name is read-only in this stub. In Aspose.Words it can also be set, which renames the
        /// bookmark.
        /// </summary>
        public string Name { get { return BookmarkStart.Name; } }
        public BookmarkStart BookmarkStart { get; private set; }
        public BookmarkEnd BookmarkEnd { get; private set; }
    }

    /// <summary>The document's bookmarks, as they are when enumeration begins.</summary>
    public class BookmarkCollection : IEnumerable
    {
        private readonly CompositeNode root;

        internal BookmarkCollection(CompositeNode root) { this.root = root; }

        private List<Bookmark> List
        {
            get
            {
                var all = root.Descendants().ToList();
                return all.OfType<BookmarkStart>()
                    .Select(s => new Bookmark(s, all.OfType<BookmarkEnd>().FirstOrDefault(e => e.Name == s.Name)))
                    .Where(b => b.BookmarkEnd != null).ToList();
            }
        }

        public IEnumerator GetEnumerator() { return List.GetEnumerator(); }
    }

    public class Range
    {
        private readonly Document doc;

        internal Range(Document doc) { this.doc = doc; }

        public BookmarkCollection Bookmarks { get { return new BookmarkCollection(doc); } }

        /// <summary>Same as Document.UpdateFields.</summary>
        public void UpdateFields() { doc.UpdateFields(); }
    }
}
