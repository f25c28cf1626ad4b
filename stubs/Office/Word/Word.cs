// Stand-in for the Word program (reached late bound through CreateObject("Word.Application") and
// CreateObject("Word.Document")): documents keep the text typed in through the selection; a visible
// application shows the active document's text in a window with a Save As button; SaveAs writes the
// text (page breaks as form feeds) to the file name given.
using System;
using System.Collections.Generic;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;

namespace Word
{
    /// <summary>
    /// Only plain text is kept; there is no formatting, no paragraphs and no ranges beyond the
    /// selection's typing, all of which Word keeps for a document.
    /// </summary>
    [ProgId("Word.Application")]
    public class Application
    {
        private Form window;
        private TextBox view;

        public Application()
        {
            Documents = new Documents(this);
            Selection = new Selection(this);
        }

        public Documents Documents { get; }
        public Selection Selection { get; }
        public Document ActiveDocument { get; internal set; }

        public bool Visible
        {
            get => window != null && window.Visible;
            set
            {
                if (value && window == null)
                {
                    window = new Form { Text = "Document - Word", Width = 700, Height = 500 };
                    view = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, Dock = DockStyle.Fill, WordWrap = false };
                    var save = new Button { Text = "Save As...", Dock = DockStyle.Bottom };
                    save.Click += (s, e) =>
                    {
                        using (var dlg = new SaveFileDialog { Filter = "Text files (*.txt)|*.txt|All Files (*.*)|*.*" })
                            if (ActiveDocument != null && dlg.ShowDialog() == DialogResult.OK) ActiveDocument.SaveAs(dlg.FileName);
                    };
                    window.Controls.Add(view);
                    window.Controls.Add(save);
                    window.FormClosed += (s, e) => window = null;
                    Refresh();
                }
                if (window != null) window.Visible = value;
            }
        }

        internal void Refresh()
        {
            if (view != null) view.Text = ActiveDocument == null ? "" : ActiveDocument.Text.Replace("\f", Environment.NewLine + "----- page break -----" + Environment.NewLine);
        }
    }

    public class Documents
    {
        private readonly Application app;
        private readonly List<Document> list = new List<Document>();
        internal Documents(Application app) { this.app = app; }

        public int Count => list.Count;

        public Document Add()
        {
            var doc = new Document(app);
            list.Add(doc);
            doc.Activate();
            return doc;
        }
    }

    [ProgId("Word.Document")]
    public class Document
    {
        private readonly Application app;
        internal readonly StringBuilder text = new StringBuilder();

        public Document() : this(new Application()) { }
        internal Document(Application app) { this.app = app; }

        public string Text => text.ToString();

        public void Activate()
        {
            app.ActiveDocument = this;
            app.Refresh();
        }

        /// <summary>
        /// Whatever the file name or its extension, this writes plain text, unlike Word, whose
        /// SaveAs writes a Word document unless a FileFormat says otherwise.
        /// </summary>
        public void SaveAs(object FileName)
        {
            File.WriteAllText(Convert.ToString(FileName), Text);
        }
    }

    public class Selection
    {
        private readonly Application app;
        internal Selection(Application app) { this.app = app; }

        /// <summary>
        /// Font and paragraph settings are only stored and change none of the kept text, whereas
        /// Word applies them to the selection.
        /// </summary>
        public Font Font { get; } = new Font();
        public ParagraphFormat ParagraphFormat { get; } = new ParagraphFormat();

        public void TypeText(string Text)
        {
            if (app.ActiveDocument == null) app.Documents.Add();
            app.ActiveDocument.text.Append(Text.Replace("\r\n", "\n").Replace("\n", Environment.NewLine));
            app.Refresh();
        }
    }

    public class Font
    {
        public string Name { get; set; }
        public float Size { get; set; }
        public bool Bold { get; set; }
    }

    public class ParagraphFormat
    {
        public int Alignment { get; set; }
    }
}
