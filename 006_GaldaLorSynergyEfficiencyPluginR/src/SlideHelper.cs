/*
 * Converts a shape's size into pixel dimensions at the default resolution of a new bitmap.
 */
using System;
using System.Drawing;

using Aspose.Slides;
using Dundas.Charting.WinControl;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	public static class SlideHelper
	{
		public static Size GetBitmapSize(this Shape shape)
		{
			Bitmap bitmap = new Bitmap(10, 10); //Bitmap is a System.Drawing.Image. Any Image would work to grab image.VerticalResolution.

			Func<int, float, int> convertPowerPointSizeToPixelsGivenResolution = (pptsize, resolution) =>
				(int)Math.Round((float)pptsize / 572.0 * resolution);
			// Mono's new bitmaps report a resolution of 0; Windows gives 96 dpi, which stands in there.
			return new Size
			(
				convertPowerPointSizeToPixelsGivenResolution(shape.Width, bitmap.HorizontalResolution > 0 ? bitmap.HorizontalResolution : 96),
				convertPowerPointSizeToPixelsGivenResolution(shape.Height, bitmap.VerticalResolution > 0 ? bitmap.VerticalResolution : 96)
			);
		}
	}
}
