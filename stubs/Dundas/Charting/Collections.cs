// Stand-in for Dundas Chart for Windows Forms: the element collections, indexed by number and by name.
using System;
using System.Collections;
using System.Collections.ObjectModel;

namespace Dundas.Charting.WinControl
{
    /// <summary>A list of chart elements that knows its chart (to repaint) and finds items by Name.</summary>
    public abstract class NamedElementCollection<T> : Collection<T> where T : ChartElement
    {
        internal Chart Owner;

        public T this[string name]
        {
            get
            {
                foreach (T item in this)
                    if (string.Equals(item.Name, name, StringComparison.Ordinal)) return item;
                throw new ArgumentException("No element named '" + name + "' in the collection.");
            }
        }

        protected override void InsertItem(int index, T item)
        {
            if (string.IsNullOrEmpty(item.Name)) item.Name = DefaultName(Count);
            item.Chart = Owner;
            base.InsertItem(index, item);
            Owner?.Invalidate();
        }

        protected override void SetItem(int index, T item)
        {
            item.Chart = Owner;
            base.SetItem(index, item);
            Owner?.Invalidate();
        }

        protected override void RemoveItem(int index) { base.RemoveItem(index); Owner?.Invalidate(); }
        protected override void ClearItems() { base.ClearItems(); Owner?.Invalidate(); }

        protected virtual string DefaultName(int index) { return index == 0 ? "Default" : typeof(T).Name + (index + 1); }
    }

    public class ChartAreaCollection : NamedElementCollection<ChartArea> { }
    public class SeriesCollection : NamedElementCollection<Series> { }
    public class LegendCollection : NamedElementCollection<Legend> { }
    public class TitleCollection : NamedElementCollection<Title> { }

    public class DataPointCollection : Collection<DataPoint>
    {
        internal Series Series;

        /// <summary>Adds a point with the next X index and the given Y values; returns its index.</summary>
        public int AddY(double yValue) { return AddY(new object[] { yValue }); }

        public int AddY(params object[] yValue)
        {
            var y = new double[yValue.Length];
            for (int i = 0; i < y.Length; i++) y[i] = Convert.ToDouble(yValue[i]);
            var point = new DataPoint(Count + 1, 0) { Y = y };
            Add(point);
            return Count - 1;
        }

        protected override void InsertItem(int index, DataPoint item)
        {
            item.Series = Series;
            base.InsertItem(index, item);
            Series?.Chart?.Invalidate();
        }
        protected override void ClearItems() { base.ClearItems(); Series?.Chart?.Invalidate(); }
    }

    /// <summary>Custom axis labels (text shown at a position on an axis).</summary>
    public class CustomLabelsCollection : CollectionBase { }
}
