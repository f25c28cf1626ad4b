// Stand-in for the DockPanelSuite docking library: the read-only list of contents of a pane or panel.
using System.Collections;
using System.Collections.Generic;

namespace WeifenLuo.WinFormsUI.Docking
{
    /// <summary>
    /// Keeps a list of contents without duplicates and offers only count, lookup and enumeration,
    /// unlike DockPanelSuite, where this class is a ReadOnlyCollection of IDockContent with all the
    /// IList members.
    /// </summary>
    public class DockContentCollection : IEnumerable<IDockContent>
    {
        private readonly List<IDockContent> items = new List<IDockContent>();

        internal DockContentCollection() { }

        public int Count { get { return items.Count; } }

        public IDockContent this[int index] { get { return items[index]; } }

        public bool Contains(IDockContent content) { return items.Contains(content); }

        public int IndexOf(IDockContent content) { return items.IndexOf(content); }

        internal void Add(IDockContent content) { if (!items.Contains(content)) items.Add(content); }

        internal void Remove(IDockContent content) { items.Remove(content); }

        internal IDockContent[] ToArray() { return items.ToArray(); }

        public IEnumerator<IDockContent> GetEnumerator() { return items.GetEnumerator(); }

        IEnumerator IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
    }
}
