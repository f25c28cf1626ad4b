// Stand-in for Aspose.Words (Fields.FieldStart/FieldSeparator/FieldEnd, Tables.Table/Row/Cell,
// Drawing.Shape): the nodes a WordprocessingML document is read into, beside those in Nodes.cs.
using DocumentFormat.OpenXml;

namespace Aspose.Words.Fields
{
    /// <summary>Starts a field; the runs up to its FieldSeparator (or FieldEnd) hold the field code.</summary>
    public class FieldStart : Node
    {
        internal FieldStart(DocumentBase doc) : base(doc) { }
        public override NodeType NodeType { get { return NodeType.FieldStart; } }
    }

    /// <summary>Ends a field's code; the runs after it up to the FieldEnd hold its result.</summary>
    public class FieldSeparator : Node
    {
        internal FieldSeparator(DocumentBase doc) : base(doc) { }
        public override NodeType NodeType { get { return NodeType.FieldSeparator; } }
    }

    public class FieldEnd : Node
    {
        internal FieldEnd(DocumentBase doc) : base(doc) { }
        public override NodeType NodeType { get { return NodeType.FieldEnd; } }
    }
}

namespace Aspose.Words.Tables
{
    public class Table : CompositeNode
    {
        /// <summary>The table's w:tblGrid.</summary>
        internal OpenXmlElement Grid;
        internal Table(DocumentBase doc) : base(doc) { }
        public override NodeType NodeType { get { return NodeType.Table; } }
        internal override void CopyState() { if (Grid != null) Grid = Grid.CloneNode(true); }
    }

    public class Row : CompositeNode
    {
        internal Row(DocumentBase doc) : base(doc) { }
        public override NodeType NodeType { get { return NodeType.Row; } }
    }

    public class Cell : CompositeNode
    {
        internal Cell(DocumentBase doc) : base(doc) { }
        public override NodeType NodeType { get { return NodeType.Cell; } }
    }
}

namespace Aspose.Words.Drawing
{
    /// <summary>A picture in a paragraph: its image bytes and its size.</summary>
    public class Shape : Node
    {
        internal byte[] ImageBytes;
        internal long WidthEmu, HeightEmu;
        /// <summary>The w:drawing read from the file (null for a picture made by a mail merge).</summary>
        internal OpenXmlElement Drawing;

        internal Shape(DocumentBase doc) : base(doc) { }
        public override NodeType NodeType { get { return NodeType.Shape; } }
        internal override void CopyState() { if (Drawing != null) Drawing = Drawing.CloneNode(true); }
    }
}
