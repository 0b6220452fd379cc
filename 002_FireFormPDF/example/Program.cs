/*
 * Runs the library end to end: the two forms are first checked through IFormValidation, then the
 * same list goes to four print layouts, whose PDF streams are copied into files. Finally one
 * layout prints the list with a shifted page.
 */
using System;
using System.Collections.Generic;
using System.IO;
using FireFormData.Forms2022;
using FireFormInterfaces;
using FireFormPDF.Forms2022;
using FormCommon;
using PdfSharp.Drawing;

// Builds two 1095-B statements, validates them, writes each layout's PDF to the output folder
// (first argument, "out" by default) and prints them through the printer stand-in.
var output = args.Length > 0 ? args[0] : "out";
Directory.CreateDirectory(output);

// Same field values as the form that ValidationTests expects to have no errors.
var valid = new _1095_B
{
    SSN_TIN_ = "123-45-6789", Origin_health_cover_ = "B",
    Covered_FirstName1_ = "Ada", Covered_LastName1_ = "Lovelace", Covered_SSN_TIN1_ = "123-45-6789", Covered_all_12_months1_ = true,
};
// Box 8 code A with no Part II employer details is a case that ValidationTests expects to be
// reported as an error.
var withErrors = new _1095_B
{
    Date_of_birth_ = new DateTime(1990, 5, 17), Origin_health_cover_ = "A",
    Covered_FirstName1_ = "Alan", Covered_LastName1_ = "Turing", Covered_DOB1_ = new DateTime(1990, 5, 17), Jan1_ = true, Feb1_ = true,
};

foreach (IFormValidation form in new IFormValidation[] { valid, withErrors })
{
    var errors = form.Validate();
    Console.WriteLine(errors.Count == 0 ? "Statement is valid." : $"Statement has {errors.Count} error(s):");
    foreach (var error in errors)
        Console.WriteLine($"  {error.Message} [{string.Join(", ", error.FieldNames)}]");
}

var forms = new List<object> { valid, withErrors };
var parameters = new PrintParameters();
IPrint[] layouts = { new Print_1095BIRS_2022_FrVwng(), new Print_1095BIRS_2022_OUTPUT_Lndscp(), new Print_1095BIRS_2022_OUTPUT_Prtrt_Prt4(), new Print_1095BIRS_2022_Prtrt_Bckr() };
foreach (var layout in layouts)
{
    // The file name comes from the layout's class name, so each layout writes its own file, and
    // File.Create overwrites the file on a rerun.
    var file = Path.Combine(output, layout.GetType().Name + ".pdf");
    using (var pdf = layout.PrintToPDF(forms, parameters))
    using (var target = File.Create(file))
        pdf.CopyTo(target);
    Console.WriteLine($"Wrote {file}");
}

// The offset moves each printed page 10 points right and 20 down, as PrintTests checks with other
// numbers, before the job lands in Printer.Folder.
new Print_1095BIRS_2022_OUTPUT_Prtrt_Prt4().Print(forms, new PrintParameters { PrePrintedOffset = new XPoint(10, 20) });
Console.WriteLine("Printed to " + Printing.Printer.Folder);
