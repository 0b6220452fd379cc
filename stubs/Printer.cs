// Stand-in for the printer, which is a device: it takes each print job as a PDF file and keeps it
// in the folder named by the FIREFORM_PRINTER_DIR environment variable (by default the folder
// "fireform-printer" in the temp folder), where the printed pages can be looked at.
using System;
using System.IO;

namespace Printing
{
    public static class Printer
    {
        public const string FolderVariable = "FIREFORM_PRINTER_DIR";

        /// <summary>The folder where the printed jobs are kept.</summary>
        public static string Folder => Environment.GetEnvironmentVariable(FolderVariable) ?? Path.Combine(Path.GetTempPath(), "fireform-printer");

        /// <summary>Takes the job file over into the folder.</summary>
        public static void Print(string pdfFile)
        {
            Directory.CreateDirectory(Folder);
            File.Move(pdfFile, Path.Combine(Folder, $"job-{DateTime.Now:yyyyMMdd-HHmmss-fffffff}.pdf"));
        }
    }
}
