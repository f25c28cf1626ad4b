// Stand-in for Aspose.Words.Properties (DocumentProperty, CustomDocumentProperties): the custom
// document properties of the file (its docProps/custom.xml), as the code reads and sets them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using CP = DocumentFormat.OpenXml.CustomProperties;
using VT = DocumentFormat.OpenXml.VariantTypes;

namespace Aspose.Words.Properties
{
    public class DocumentProperty
    {
        internal DocumentProperty(string name, object value)
        {
            Name = name;
            Value = value;
        }

        /// <summary>
        /// Name is internal in this stub, while DocumentProperty.Name in Aspose.Words is public and
        /// read-only.
        /// </summary>
        internal string Name { get; private set; }

        public object Value { get; set; }
    }

    public class CustomDocumentProperties
    {
        private readonly List<DocumentProperty> list = new List<DocumentProperty>();

        /// <summary>
        /// Count is internal here, whereas Aspose.Words exposes Count publicly on its property
        /// collections.
        /// </summary>
        internal int Count { get { return list.Count; } }

        /// <summary>The property of that name (any case), or null.</summary>
        public DocumentProperty this[string name]
        {
            get { return list.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase)); }
        }

        public bool Contains(string name) { return this[name] != null; }

        public DocumentProperty Add(string name, string value)
        {
            var p = new DocumentProperty(name, value);
            list.Add(p);
            return p;
        }

        internal void Read(CP.Properties props)
        {
            if (props == null) return;
            foreach (var p in props.Elements<CP.CustomDocumentProperty>())
            {
                var v = p.FirstChild;
                object value = v == null ? "" : (object)v.InnerText;
                double d;
                if (v is VT.VTInt32 || v is VT.VTInteger) value = int.Parse(v.InnerText, CultureInfo.InvariantCulture);
                else if ((v is VT.VTDouble || v is VT.VTFloat) && double.TryParse(v.InnerText, NumberStyles.Float, CultureInfo.InvariantCulture, out d)) value = d;
                else if (v is VT.VTBool) value = v.InnerText == "true" || v.InnerText == "1";
                else if (v is VT.VTFileTime) value = DateTime.Parse(v.InnerText, CultureInfo.InvariantCulture, DateTimeStyles.AdjustToUniversal);
                list.Add(new DocumentProperty(p.Name, value));
            }
        }

        internal CP.Properties ToXml()
        {
            var props = new CP.Properties();
            int pid = 2;
            foreach (var p in list)
            {
                var e = new CP.CustomDocumentProperty { FormatId = "{D5CDD505-2E9C-101B-9397-08002B2CF9AE}", PropertyId = pid++, Name = p.Name };
                var v = p.Value;
                if (v is int) e.AppendChild(new VT.VTInt32(((int)v).ToString(CultureInfo.InvariantCulture)));
                else if (v is double) e.AppendChild(new VT.VTDouble(((double)v).ToString("R", CultureInfo.InvariantCulture)));
                else if (v is bool) e.AppendChild(new VT.VTBool((bool)v ? "true" : "false"));
                else if (v is DateTime) e.AppendChild(new VT.VTFileTime(((DateTime)v).ToUniversalTime().ToString("yyyy-MM-ddTHH:mm:ssZ", CultureInfo.InvariantCulture)));
                else e.AppendChild(new VT.VTLPWSTR(Convert.ToString(v, CultureInfo.CurrentCulture) ?? ""));
                props.AppendChild(e);
            }
            return props;
        }

        internal string Text(string name)
        {
            var p = this[name];
            return p == null ? null : Convert.ToString(p.Value, CultureInfo.CurrentCulture);
        }
    }
}
