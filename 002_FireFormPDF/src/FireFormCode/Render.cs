using System.Collections.Generic;
using System.IO;
using PdfSharp.Drawing;
using PdfSharp.Pdf;

namespace FireFormCode
{
    /// <summary>
    /// Prints generated files: every page is shifted by the offset and resized by the size offset,
    /// so that the data lands in the boxes of pre-printed paper, and each file goes to the printer
    /// as one job.
    /// </summary>
    public class Render
    {
        private readonly List<string> fileNames;
        private readonly XPoint offset;
        private readonly XSize sizeOffset;

        public Render(List<string> fileNames, XPoint offset, XSize sizeOffset)
        {
            this.fileNames = fileNames;
            this.offset = offset;
            this.sizeOffset = sizeOffset;
        }

        public void PrintPdf()
        {
            foreach (var fileName in fileNames)
            {
                var job = new PdfDocument();
                using (var source = XPdfForm.FromFile(fileName))
                {
                    for (int number = 1; number <= source.PageCount; number++)
                    {
                        source.PageNumber = number;
                        var page = job.AddPage();
                        page.Width = XUnit.FromPoint(source.PointWidth);
                        page.Height = XUnit.FromPoint(source.PointHeight);
                        using var gfx = XGraphics.FromPdfPage(page);
                        gfx.DrawImage(source, offset.X, offset.Y, source.PointWidth + sizeOffset.Width, source.PointHeight + sizeOffset.Height);
                    }
                }
                var jobFile = Path.ChangeExtension(fileName, ".job.pdf");
                job.Save(jobFile);
                File.Delete(fileName);
                Printing.Printer.Print(jobFile);
            }
        }
    }
}
