// Stand-in for Aspose.Slides (Presentation, Slides, Pictures, Picture): the members the code calls.
// The file holds PresentationML, read and written through DocumentFormat.OpenXml under whatever
// name the code gives it; SaveToPdf draws each slide with PDFsharp (see PdfWriter.cs).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using DocumentFormat.OpenXml.Packaging;
using P = DocumentFormat.OpenXml.Presentation;

namespace Aspose.Slides
{
    public class Presentation
    {
        private readonly MemoryStream data = new MemoryStream();
        internal readonly PresentationDocument Doc;
        private readonly Dictionary<OpenXmlPart, Slide> slideOf = new Dictionary<OpenXmlPart, Slide>();

        public Presentation(string fileName)
        {
            var bytes = File.ReadAllBytes(fileName);
            data.Write(bytes, 0, bytes.Length);
            data.Position = 0;
            Doc = PresentationDocument.Open(data, true);
            Slides = new Slides(this);
            Pictures = new Pictures();
        }

        internal PresentationPart Part { get { return Doc.PresentationPart; } }

        internal Slide Wrap(OpenXmlPart part)
        {
            Slide s;
            if (!slideOf.TryGetValue(part, out s)) slideOf[part] = s = new Slide(this, part);
            return s;
        }

        public Slides Slides { get; private set; }

        /// <summary>The first slide master, as a Slide whose shapes can be read and changed.</summary>
        public Slide MainMaster
        {
            get
            {
                var master = Part.SlideMasterParts.FirstOrDefault();
                return master == null ? null : Wrap(master);
            }
        }

        public Pictures Pictures { get; private set; }

        /// <summary>Puts a copy of the slide at the given 1-based position and returns the copy.</summary>
        public Slide CloneSlide(Slide slide, int position)
        {
            var src = (SlidePart)slide.Part;
            var dest = Part.AddNewPart<SlidePart>();
            dest.Slide = (P.Slide)src.Slide.CloneNode(true);
            foreach (var rel in src.Parts) dest.AddPart(rel.OpenXmlPart, rel.RelationshipId);
            foreach (var ext in src.ExternalRelationships) dest.AddExternalRelationship(ext.RelationshipType, ext.Uri, ext.Id);
            var ids = Part.Presentation.SlideIdList;
            uint next = ids.Elements<P.SlideId>().Select(i => i.Id.Value).DefaultIfEmpty(255u).Max() + 1;
            var id = new P.SlideId { Id = next, RelationshipId = Part.GetIdOfPart(dest) };
            var before = ids.Elements<P.SlideId>().ElementAtOrDefault(position - 1);
            if (before != null) ids.InsertBefore(id, before); else ids.AppendChild(id);
            return Wrap(dest);
        }

        internal void Forget(OpenXmlPart part) { slideOf.Remove(part); }

        internal void Flush()
        {
            foreach (var s in slideOf.Values) s.Flush();
            Part.Presentation.Save();
        }

        /// <summary>Writes the presentation to the file.</summary>
        public void Write(string fileName)
        {
            Flush();
            using (var copy = Doc.Clone(fileName)) { }
        }

        /// <summary>Writes a PDF with one page per slide.</summary>
        public void SaveToPdf(string fileName)
        {
            Flush();
            PdfWriter.Write(this, fileName);
        }
    }

    public class Slides : IEnumerable
    {
        private readonly Presentation owner;

        internal Slides(Presentation owner) { this.owner = owner; }

        private List<Slide> List
        {
            get
            {
                var ids = owner.Part.Presentation.SlideIdList;
                if (ids == null) return new List<Slide>();
                return ids.Elements<P.SlideId>().Select(i => owner.Wrap(owner.Part.GetPartById(i.RelationshipId))).ToList();
            }
        }

        internal int PositionOf(Slide slide) { return List.IndexOf(slide) + 1; }

        public void Remove(Slide slide)
        {
            var rid = owner.Part.GetIdOfPart(slide.Part);
            var id = owner.Part.Presentation.SlideIdList.Elements<P.SlideId>().FirstOrDefault(i => i.RelationshipId == rid);
            if (id == null) return;
            id.Remove();
            owner.Forget(slide.Part);
            owner.Part.DeletePart(slide.Part);
        }

        public IEnumerator GetEnumerator() { return List.GetEnumerator(); }
    }

    public class Picture
    {
        internal readonly byte[] Png;

        /// <summary>A picture of the bitmap, stored as PNG, for the presentation's Pictures.</summary>
        public Picture(Presentation presentation, Bitmap image)
        {
            using (var ms = new MemoryStream())
            {
                image.Save(ms, ImageFormat.Png);
                Png = ms.ToArray();
            }
        }
    }

    public class Pictures
    {
        private readonly List<Picture> list = new List<Picture>();

        /// <summary>Adds the picture and returns its id (1, 2, ...), for PictureFrame.PictureId.</summary>
        public int Add(Picture picture)
        {
            list.Add(picture);
            return list.Count;
        }

        internal Picture Get(int id) { return id >= 1 && id <= list.Count ? list[id - 1] : null; }
    }
}
