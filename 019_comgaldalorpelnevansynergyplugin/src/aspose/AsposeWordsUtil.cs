/*
 * Works on Word documents through one shared instance: updates existing custom properties, locates
 * the run holding a given field text, and opens a modal print preview whose print range is preset
 * to the document's page count.
 */
using System;
using Aspose.Words;
using Aspose.Words.Fields;
using Aspose.Words.Rendering;
using System.Windows.Forms;
using System.Drawing.Imaging;
using com.galdalor.pelnevan.synergy.plugin.util.dundas;
using com.galdalor.pelnevan.synergy.plugin.util.print;

namespace com.galdalor.pelnevan.synergy.plugin.util.aspose {
	public class AsposeWordsUtil {

		private static AsposeWordsUtil awuInstance = null;
		private static object objLock = new object();
		public static AsposeWordsUtil Instance {
			get {
				lock (objLock) {
					if (awuInstance == null) {
						awuInstance = new AsposeWordsUtil();
					}
				}
				return awuInstance;
			}
		}

		private AsposeWordsUtil() {

		}

		/// <summary>
		/// Only updates a property that already exists; a missing name or null argument returns
		/// false without creating one.
		/// </summary>
		public bool setDocumentProperty(Document doc, string strPropertyName, string strPropertyValue) {
			bool bOk = false;
			if (doc != null && strPropertyName != null && strPropertyValue != null) {
				Aspose.Words.Properties.DocumentProperty prop = doc.CustomDocumentProperties[strPropertyName];
				if (prop != null) {
					prop.Value = strPropertyValue;
					bOk = true;
				}
			}
			return bOk;
		}

		/// <summary>
		/// Looks at every field start in document order and scans its following siblings to the end
		/// of the parent, returning the first run whose text equals strFieldName exactly, or null.
		/// </summary>
		public Run findFieldRun(Document doc, string strFieldName) {
			NodeList nodes = doc.SelectNodes("//FieldStart");
			if (nodes != null) {
				foreach (Node node in nodes) {
					FieldStart fieldStart = node as FieldStart;
					if (fieldStart != null) {
						for (Node nodeScan = fieldStart.NextSibling; nodeScan != null; nodeScan = nodeScan.NextSibling) {
							if (nodeScan is Run) {
								Run r = (Run)nodeScan;
								if (r.Text.CompareTo(strFieldName) == 0) {
									return r;
								}
							}
						}
					}
				}
			}
			return null;
		}

		public DialogResult showPrintPreview(Document doc, string strDocumentName) {
			return showPrintPreview(null, doc, strDocumentName);
		}

		public DialogResult showPrintPreview(IWin32Window owner, Document doc, string strDocumentName) {
			// Abort is returned when doc is null and no dialog is shown.
			DialogResult dr = DialogResult.Abort;
			if (doc != null) {
				using (PrintPreviewDialogEx pdLg = new PrintPreviewDialogEx())
				using (AsposeWordsPrintDocument printDoc = new AsposeWordsPrintDocument(doc)) {
					pdLg.Document = printDoc;
					if (strDocumentName != null) {
						pdLg.Document.DocumentName = strDocumentName;
					}
					pdLg.setDefaultPrinterSettings(doc.PageCount);
					dr = pdLg.ShowDialog(owner);
				}
			}
			return dr;
		}

	}
}
