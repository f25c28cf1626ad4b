// Stand-in for Syncfusion's node styles: the named base styles a designer gives a tree. The stand-in
// tree keeps them.
using System.Collections;
using System.Collections.Generic;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TreeNodeAdvStyleInfo
    {
        public bool EnsureDefaultOptionedChild { get; set; }
        public bool ShowCheckBox { get; set; }
    }

    public class StyleNamePair
    {
        public StyleNamePair(string name, object style) { Name = name; Style = style; }

        public string Name { get; private set; }
        public object Style { get; private set; }
    }

    public class StyleNamePairCollection : IEnumerable
    {
        private readonly List<StyleNamePair> list = new List<StyleNamePair>();

        public int Count { get { return list.Count; } }
        public StyleNamePair this[int index] { get { return list[index]; } }
        public void Add(StyleNamePair pair) { list.Add(pair); }
        public void AddRange(StyleNamePair[] pairs) { list.AddRange(pairs); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }
}
