using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using PdfSharp.Drawing;
using PdfSharp.Pdf;
using PdfSharp.Pdf.Annotations;
using PdfSharp.Pdf.IO;

namespace FireFormCode
{
    /// <summary>
    /// Builds a document from a layout PDF: each ApplyDataToPage adds one page of the layout with
    /// the values drawn in the boxes of the layout's form fields.
    /// </summary>
    public class Generate
    {
        private readonly PdfDocument layout;
        private readonly PdfDocument document = new PdfDocument();
        private readonly Dictionary<string, PdfRectangle> fieldBoxes = new Dictionary<string, PdfRectangle>();
        private readonly bool isDraft;
        private readonly bool withLayout;

        /// <param name="layout">The layout PDF; its first page is used.</param>
        /// <param name="isDraft">Marks every page as a draft.</param>
        /// <param name="withLayout">True prints the layout with the data; false only the data, for pre-printed paper.</param>
        public Generate(Stream layout, bool isDraft, bool withLayout)
        {
            DejaVuFontResolver.Register();
            this.layout = PdfReader.Open(layout, PdfDocumentOpenMode.Import);
            this.isDraft = isDraft;
            this.withLayout = withLayout;
            // A layout without fields, such as a back page, has no AcroForm entry.
            if (!this.layout.Internals.Catalog.Elements.ContainsKey("/AcroForm")) return;
            var fields = this.layout.AcroForm.Fields;
            for (int i = 0; i < fields.Count; i++)
                fieldBoxes[fields[i].Name] = fields[i].Elements.GetRectangle(PdfAnnotation.Keys.Rect);
        }

        public void ApplyDataToPage(List<DataCore.FieldData> data)
        {
            var source = layout.Pages[0];
            PdfPage page;
            if (withLayout)
            {
                page = document.AddPage(source);
                // The values are drawn in place, so the layout's own input fields are dropped.
                page.Elements.Remove("/Annots");
            }
            else
            {
                page = document.AddPage();
                page.Width = source.Width;
                page.Height = source.Height;
            }

            using var gfx = XGraphics.FromPdfPage(page);
            var font = new XFont(DejaVuFontResolver.FamilyName, 8);
            double height = page.Height.Point;
            foreach (var field in data)
            {
                if (!fieldBoxes.TryGetValue(field.Name, out var box)) continue;
                string text = field.Value is bool ticked ? (ticked ? "X" : "") : Convert.ToString(field.Value, CultureInfo.InvariantCulture);
                if (string.IsNullOrEmpty(text)) continue;
                var rect = new XRect(box.X1 + 1, height - box.Y2, box.Width, box.Height);
                gfx.DrawString(text, font, XBrushes.Black, rect, XStringFormats.CenterLeft);
            }

            if (isDraft)
            {
                var middle = new XPoint(page.Width.Point / 2, height / 2);
                gfx.RotateAtTransform(-45, middle);
                gfx.DrawString("DRAFT", new XFont(DejaVuFontResolver.FamilyName, 96), new XSolidBrush(XColor.FromArgb(96, 255, 0, 0)), middle, XStringFormats.Center);
            }
        }

        /// <summary>Writes the whole document to path.</summary>
        public void Save(string path) => document.Save(path);

        /// <summary>Writes the document to a temporary file for printing and returns its name.</summary>
        public List<string> SaveToFiles()
        {
            var fileName = Path.Combine(Path.GetTempPath(), "fireform-" + Guid.NewGuid().ToString("N") + ".pdf");
            document.Save(fileName);
            return new List<string> { fileName };
        }
    }
}
