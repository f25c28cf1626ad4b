/*
 * Fills a slide table with rows of strings, starting at the row whose first cell contains a
 * placeholder. Only the first table on the slide that has such a row is changed.
 */
using System;
using System.Collections.Generic;
using System.Linq;

using Aspose.Slides;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	public static class SlideTableHelper
	{
		public static bool SetTableContents(this Slide slide, string placeholder, List<string[]> rows)
		{
			if (slide.Shapes != null) {
				foreach(Table table in slide.Shapes.Cast<Shape>().OfType<Table>()) {
					if (SetTableContents(table, placeholder, rows)) {
						return true;
					}
				}
			}
			return false;
		}

		public static bool SetTableContents(this Table table, string strPlaceholder, List<string[]> lstRows)
		{
			if (table != null) {

				int nRowFirst = -1;
				for (int nRow = 0; nRow < table.RowsNumber; nRow++) {
					Cell cell = table.GetCell(0, nRow);

					if (cell != null && cell.TextFrame != null && cell.TextFrame.Text.IndexOf(strPlaceholder) >= 0) {
						nRowFirst = nRow;
						break;
					}
				}

				if (nRowFirst >= 0) {
					for (int nObject = 0; nObject < lstRows.Count; nObject++) {
						string[] lstColumn = lstRows[nObject];
						// Values past the table's column count are dropped, and short rows leave
						// their remaining cells untouched.
						int nColumnsMin = Math.Min(table.ColumnsNumber, lstColumn.Length);

						if (nObject > 0) {
							// The placeholder row takes the first data row and one row is added
							// for each further one. An empty list changes nothing yet still
							// reports success.
							table.AddRow();
							// Rows below the one being filled move down by one to make room.
							for (int nRowMove = table.RowsNumber - 1; nRowMove > nObject + nRowFirst; nRowMove--) {
								for (int nColumn = 0; nColumn < table.ColumnsNumber; nColumn++) {
									Cell cellFrom = table.GetCell(nColumn, nRowMove - 1);
									Cell cellTo = table.GetCell(nColumn, nRowMove);
									if (cellFrom != null && cellTo != null && cellFrom.TextFrame != null) {
										SetInnerText(cellTo, cellFrom.TextFrame.Text);
									}
								}
							}
						}

						for (int nItem = 0; nItem < nColumnsMin; nItem++) {
							Cell cell = table.GetCell(nItem, nObject + nRowFirst);
							if (cell != null) {
								SetInnerText(cell, lstColumn[nItem]);
							}
						}
					}

					return true;
				}
			}
			return false;
		}

		public static void SetInnerText(this Cell cell, string value)
		{
			if (cell.TextFrame == null ||
			    cell.TextFrame.Paragraphs == null ||
			    cell.TextFrame.Paragraphs.Count == 0 ||
			    cell.TextFrame.Paragraphs[0].Portions == null ||
			    cell.TextFrame.Paragraphs[0].Portions.Count == 0) {
				return;
			}

			// Only the first portion of the first paragraph is rewritten, so the cell keeps that
			// portion's formatting.
			cell.TextFrame.Paragraphs[0].Portions[0].Text = value;
		}
	}
}
