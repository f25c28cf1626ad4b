/*
 * Fills presentation templates: variable text is replaced by walking the master, then slides,
 * shapes, text frames, paragraphs and portions; a placeholder paragraph grows into bullet
 * paragraphs; a placeholder table row grows into data rows; and a slide's first picture frame gets
 * a chart image rendered at the frame's pixel size. Setters skip null input silently, and those
 * returning bool report whether a placeholder was found. One shared instance, reached through
 * Instance, holds no state.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Drawing;
using Aspose.Slides;
using com.galdalor.pelnevan.synergy.plugin.util.dundas;

namespace com.galdalor.pelnevan.synergy.plugin.util.aspose {
	public class AsposeSlidesUtil {
		/// <summary>
		/// Common prefix for values needing propagation within PPTs
		/// </summary>
		public const string VAR_PREFIX = "<_"; //all variables start with "_"

		/// <summary>
		/// Created on the first Instance read; the lock keeps two threads from each building one.
		/// </summary>
		private static AsposeSlidesUtil asuInstance = null;
		private static object objLock = new object();
		public static AsposeSlidesUtil Instance {
			get {
				lock (objLock) {
					if (asuInstance == null) {
						asuInstance = new AsposeSlidesUtil();
					}
				}
				return asuInstance;
			}
		}

		private AsposeSlidesUtil() { }

		/// <summary>
		/// The master is processed as well as every slide, so variables placed on the master are
		/// replaced too.
		/// </summary>
		public void setPresentationVariables(Presentation ppt, Dictionary<string, string> dictVariables) {//there is no way to enumerate all ppt sections, so need to go through this way
			if (ppt != null && dictVariables != null) {
				setSlideVariables(ppt.MainMaster, dictVariables);
				if (ppt.Slides != null) {
					foreach (Slide slide in ppt.Slides) {
						setSlideVariables(slide, dictVariables);
					}
				}
			}
		}

		public void setSlideVariables(Slide slide, Dictionary<string, string> dictVariables) {
			if (slide != null && dictVariables != null && slide.Shapes != null) {
				foreach (Shape shape in slide.Shapes) {
					setShapeVariables(shape, dictVariables);
				}
			}
		}

		public void setShapeVariables(Shape shape, Dictionary<string, string> dictVariables) {
			if (shape != null && dictVariables != null) {
				setTextFrameVariables(shape.TextFrame, dictVariables);
			}
		}

		/// <summary>
		/// A frame with no VAR_PREFIX anywhere in its text is skipped before any paragraph is
		/// visited.
		/// </summary>
		public void setTextFrameVariables(TextFrame frame, Dictionary<string, string> dictVariables) {
			if (frame != null && dictVariables != null && frame.Text != null && frame.Text.IndexOf(VAR_PREFIX) >= 0 && frame.Paragraphs != null) {
				foreach (Paragraph para in frame.Paragraphs) {
					setParagraphVariables(para, dictVariables);
				}
			}
		}

		public void setParagraphVariables(Paragraph para, Dictionary<string, string> dictVariables) {
			if (para != null && dictVariables != null && para.Portions != null) {
				foreach (Portion portion in para.Portions) {
					setPortionVariables(portion, dictVariables);
				}
			}
		}

		public void setPortionVariables(Portion portion, Dictionary<string, string> dictVariables) {
			// Keys are matched with their prefix included and only within a single portion's text.
			// Keys apply in dictionary order, each seeing earlier results; e.g. "Total: <_amt>"
			// with {"<_amt>": "42"} becomes "Total: 42".
			if (portion != null && dictVariables != null && portion.Text != null && portion.Text.Length > 0 && portion.Text.IndexOf(VAR_PREFIX) >= 0) {//can not remove prefix from variables here
				string strPortionText = portion.Text;
				foreach (KeyValuePair<string, string> kvp in dictVariables) {
					// Every occurrence of the key is replaced, and the inserted value is not searched
					// again; an empty key replaces nothing.
					if (kvp.Key.Length > 0) {
						strPortionText = strPortionText.Replace(kvp.Key, kvp.Value);
					}
				}
				portion.Text = strPortionText;
			}
		}

		/// <summary>
		/// Returns the first slide with any shape whose frame text contains strSearchText, or null.
		/// </summary>
		public Slide findSlide(Presentation ppt, string strSearchText) {
			if (ppt != null && ppt.Slides != null) {
				foreach (Slide slide in ppt.Slides) {
					if (slide.Shapes != null) {
						foreach (Shape shape in slide.Shapes) {
							if (shape.TextFrame != null && shape.TextFrame.Text != null && shape.TextFrame.Text.IndexOf(strSearchText) >= 0) {
								return slide;
							}
						}
					}
				}
			}
			return null;
		}

		public PictureFrame findSlidePictureFrame(Slide slide) {
			PictureFrame pictureFrame = null;
			if (slide != null && slide.Shapes != null) {
				foreach (Shape shape in slide.Shapes) {
					if (shape is PictureFrame) {
						pictureFrame = (PictureFrame)shape;
						break;
					}
				}
			}
			return pictureFrame;
		}

		/// <summary>
		/// Each side is divided by 572 and scaled by a scratch bitmap's resolution, e.g. width 5720
		/// at 96 dpi gives 10 * 96 = 960 pixels; a null shape gives 0 x 0.
		/// </summary>
		public Size getShapeSizeInPixels(Shape shape) {
			Size sizeReturn = new Size(0, 0);
			if (shape != null) {
				using (Bitmap bm = new Bitmap(10, 10)) { // dummy image to be used to get the metrics 
					sizeReturn.Width = (int)Math.Round((float)shape.Width / 572d * bm.HorizontalResolution);
					sizeReturn.Height = (int)Math.Round((float)shape.Height / 572d * bm.VerticalResolution);
				}
			}
			return sizeReturn;
		}

		public void setSlideChart(Presentation ppt, Slide slide, Dundas.Charting.WinControl.Chart chart) {
			PictureFrame pictureFrame = findSlidePictureFrame(slide);
			if (pictureFrame != null) {
				Size size = getShapeSizeInPixels(pictureFrame);
				Bitmap bmp = DundasChartUtil.Instance.renderChartBitmap(chart, size.Width, size.Height);
				setSlideBitmap(ppt, slide, bmp);
			}
		}

		/// <summary>
		/// Adds the bitmap to the presentation's pictures and points the slide's first picture
		/// frame at the new id; without a frame nothing is added.
		/// </summary>
		public void setSlideBitmap(Presentation ppt, Slide slide, Bitmap bmp) {
			PictureFrame pictureFrame = findSlidePictureFrame(slide);
			if (pictureFrame != null) {
				int nPictureId = ppt.Pictures.Add(new Picture(ppt, bmp));
				pictureFrame.PictureId = nPictureId;
			}
		}

		public bool setSlideBullets(Slide slide, string strPlaceholder, List<string> lstBullets) {
			if (slide != null && slide.Shapes != null) {
				foreach (Shape shape in slide.Shapes) {
					if (setTextFrameBullets(shape.TextFrame, strPlaceholder, lstBullets)) {
						return true;
					}
				}
			}
			return false;
		}

		/// <summary>
		/// A portion's whole text must equal the placeholder. Each bullet becomes a new paragraph
		/// built from the placeholder paragraph and appended at the end of the frame, its leading
		/// tabs giving the depth: "\t\tItem" gives depth 2 and text "Item". The placeholder
		/// paragraph is then removed; an empty list only removes it.
		/// </summary>
		public bool setTextFrameBullets(TextFrame frame, string strPlaceholder, List<string> lstBullets) {
			if (frame != null && frame.Paragraphs != null) {
				for (int i = 0; i < frame.Paragraphs.Count; i++) {
					Paragraph prgh = frame.Paragraphs[i];
					if (prgh.Portions != null) {
						foreach (Portion portion in prgh.Portions) { //only one expected??
							if (portion.Text.CompareTo(strPlaceholder) == 0) {
								foreach (string strBullet in lstBullets) {
									short nLeadingTabCount = 0;
									for (; nLeadingTabCount < strBullet.Length && strBullet[nLeadingTabCount] == '\t'; nLeadingTabCount++) {
									}
									string strText = nLeadingTabCount > 0 ? strBullet.Substring(nLeadingTabCount) : strBullet;
									Paragraph para = new Paragraph(prgh);
									para.Depth = nLeadingTabCount;
									para.Portions.Clear();
									frame.Paragraphs.Add(para);
									Portion ptn = new Portion(strText);
									para.Portions.Add(ptn);
								}
								frame.Paragraphs.RemoveAt(i);
								return true;
							}
						}
					}
				}
			}
			return false;
		}

		public bool setSlideTableContents(Slide slide, string strPlaceholder, List<string[]> lstRows) {
			if (slide != null && slide.Shapes != null) {
				foreach (Shape shape in slide.Shapes) {
					if (shape is Table && setTableContents((Table)shape, strPlaceholder, lstRows)) {
						return true;
					}
				}
			}
			return false;
		}

		/// <summary>
		/// Only the first column is searched. The placeholder row gets lstRows[0], and each later
		/// entry the row AddRow appends at the end. Each row fills min(columns, values) cells, so a 2-value
		/// row in a 4-column table sets columns 0 and 1. An empty list leaves the placeholder but
		/// still returns true.
		/// </summary>
		public bool setTableContents(Table table, string strPlaceholder, List<string[]> lstRows) {
			if (table != null) {
				int nStartRow = -1;
				for (int i = 0; i < table.RowsNumber; i++) { //find the row with the placeholder, but lets have first cell and rest of row empty, to copy row from there
					Cell cell = table.GetCell(0, i);
					if (cell != null && cell.TextFrame != null && cell.TextFrame.Text.IndexOf(strPlaceholder) >= 0) {
						nStartRow = i;
						break;
					}
				}
				if (nStartRow >= 0) {
					for (int i = 0; i < lstRows.Count; i++) {
						string[] arrRowValues = lstRows[i];
						int nNumColsForCopy = System.Math.Min(table.ColumnsNumber, arrRowValues.Length);
						if (i > 0) { //lets have first cell and rest of row empty, to copy row from there
							table.AddRow(); //this copies row formatting
						}
						for (int j = 0; j < nNumColsForCopy; j++) {
							// GetCell takes the column first, then the row.
							Cell cell = table.GetCell(j, i == 0 ? nStartRow : table.RowsNumber - 1);
							if (cell != null) {
								setTableCellText(cell, arrRowValues[j]);
							}
						}
					}
					return true;
				}
			}
			return false;
		}

		/// <summary>
		/// Only the first portion of the first paragraph gets the value; a cell lacking either is
		/// left unchanged.
		/// </summary>
		public void setTableCellText(Cell cell, string strValue) {
			if (cell != null && cell.TextFrame != null && cell.TextFrame.Paragraphs != null && cell.TextFrame.Paragraphs.Count > 0 &&
				cell.TextFrame.Paragraphs[0].Portions != null && cell.TextFrame.Paragraphs[0].Portions.Count > 0) {
				cell.TextFrame.Paragraphs[0].Portions[0].Text = strValue;
			}
		}
	}
}
