/*
 * Draws a chart into a new bitmap of a given pixel size through the chart's print painting.
 */
using System.Drawing;
using Dundas.Charting.WinControl;

namespace com.galdalor.pelnevan.synergy.plugin.util.dundas {
	public class DundasChartUtil {

		private static DundasChartUtil dcuInstance = null;
		private static object objLock = new object();
		public static DundasChartUtil Instance {
			get {
				lock (objLock) {
					if (dcuInstance == null) {
						dcuInstance = new DundasChartUtil();
					}
				}
				return dcuInstance;
			}
		}

		private DundasChartUtil() { }

		/// <summary>
		/// The caller owns the returned bitmap; a null chart returns null. The Graphics is disposed
		/// before returning so drawing is finished.
		/// </summary>
		public Bitmap renderChartBitmap(Chart chart, int nPixWidth, int nPixHeight) {
			Bitmap bmpReturn = null;
			if (chart != null) {
				bmpReturn = new Bitmap(nPixWidth, nPixHeight);
				Graphics g = Graphics.FromImage(bmpReturn);
				chart.Printing.PrintPaint(g, new Rectangle(0, 0, bmpReturn.Width, bmpReturn.Height));
				g.Dispose();
			}
			return bmpReturn;
		}
	}
}
