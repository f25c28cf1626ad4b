// Stand-in helper shared by the Aspose.Slides and Aspose.Words stand-ins (compiled into each):
// the fonts their PDF output uses.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using PdfSharp.Fonts;

namespace Aspose
{
    /// <summary>Gives PDFsharp the TrueType fonts of this machine: DejaVu Sans where present.</summary>
    internal class SystemFonts : IFontResolver
    {
        public const string Family = "Sans";
        private static readonly object gate = new object();
        private readonly Dictionary<string, string> files = new Dictionary<string, string>();

        public static void Use()
        {
            lock (gate)
                if (GlobalFontSettings.FontResolver == null || GlobalFontSettings.FontResolver.GetType().Name != "SystemFonts")
                    GlobalFontSettings.FontResolver = new SystemFonts();
        }

        private SystemFonts()
        {
            var all = Directory.Exists("/usr/share/fonts")
                ? Directory.GetFiles("/usr/share/fonts", "*.ttf", SearchOption.AllDirectories).ToList()
                : new List<string>();
            var windows = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), "Fonts");
            if (Directory.Exists(windows)) all.AddRange(Directory.GetFiles(windows, "*.ttf"));
            Func<string[], string> find = names => names.Select(n => all.FirstOrDefault(f => Path.GetFileName(f).Equals(n, StringComparison.OrdinalIgnoreCase))).FirstOrDefault(f => f != null);
            var regular = find(new[] { "DejaVuSans.ttf", "arial.ttf", "LiberationSans-Regular.ttf" }) ?? all.FirstOrDefault();
            if (regular == null) throw new FileNotFoundException("No TrueType font found for the PDF.");
            files["R"] = regular;
            files["B"] = find(new[] { "DejaVuSans-Bold.ttf", "arialbd.ttf", "LiberationSans-Bold.ttf" }) ?? regular;
        }

        /// <summary>
        /// Every family name resolves to the same two faces, and the italic flag is ignored, so all
        /// PDF text comes out in one regular or one bold font; Aspose itself renders with the fonts
        /// the document names, including italic, where they are installed.
        /// </summary>
        public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic)
        {
            return new FontResolverInfo(isBold ? "B" : "R");
        }

        public byte[] GetFont(string faceName) { return File.ReadAllBytes(files[faceName]); }
    }
}
