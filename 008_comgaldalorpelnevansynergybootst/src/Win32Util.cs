/*
 * Declares the user32 and gdi32 imports for copying screen pixels: get a device context,
 * block-transfer from it, then release it.
 */
using System;
using System.Runtime.InteropServices;

namespace com.galdalor.CBT { }
namespace com.galdalor.pelnevan.synergy.util { }

namespace com.galdalor.pelnevan.synergy.bootstrap
{
	/// <summary>The gdi32 and user32 calls that SupportUtil uses to copy the screen.</summary>
	public class Win32Util
	{
		/// <summary>
		/// Raster operation code passed to BitBlt for a plain source copy.
		/// </summary>
		public const int SRCCOPY = 0x00CC0020;

		[DllImport("user32.dll")]
		public static extern IntPtr GetDC(IntPtr hWnd);

		[DllImport("user32.dll")]
		public static extern int ReleaseDC(IntPtr hWnd, IntPtr hDC);

		[DllImport("gdi32.dll")]
		public static extern bool BitBlt(IntPtr hdcDest, int xDest, int yDest, int width, int height, IntPtr hdcSrc, int xSrc, int ySrc, int rop);
	}
}
