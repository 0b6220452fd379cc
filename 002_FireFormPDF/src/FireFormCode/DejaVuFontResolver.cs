/*
 * Serves one font file for every request: ResolveTypeface ignores family, bold and italic, and
 * GetFont reads the file again on each call.
 */
using System.IO;
using PdfSharp.Fonts;

namespace FireFormCode
{
    /// <summary>Gives PDFsharp the DejaVu Sans font of the system font folder for all drawn text.</summary>
    internal class DejaVuFontResolver : IFontResolver
    {
        public const string FamilyName = "DejaVu Sans";
        private const string FontFile = "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf";
        private static readonly object gate = new object();

        public static void Register()
        {
            lock (gate)
            {
                // Installs the resolver only when none is set, so an existing one is kept.
                if (GlobalFontSettings.FontResolver == null) GlobalFontSettings.FontResolver = new DejaVuFontResolver();
            }
        }

        public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic) => new FontResolverInfo(FamilyName);

        public byte[] GetFont(string faceName) => File.ReadAllBytes(FontFile);
    }
}
