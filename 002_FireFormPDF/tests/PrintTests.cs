/*
 * Checks the four 2022 1095-B layouts through the text that PdfPig extracts from their output:
 * page counts, which values land on which page, the draft and pre-printed modes, the error for
 * input with no forms, and the shift that Print applies to a job.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using FireFormData.Forms2022;
using FireFormPDF.Forms2022;
using FormCommon;
using PdfSharp.Drawing;
using UglyToad.PdfPig;
using Xunit;

public class PrintTests
{
    /// <summary>
    /// The second statement has a date of birth and no SSN, so the tests can look for the formatted
    /// date.
    /// </summary>
    private static List<object> TwoStatements() => new List<object>
    {
        new _1095_B { SSN_TIN_ = "123-45-6789", Origin_health_cover_ = "B", Covered_FirstName1_ = "Ada", Covered_LastName1_ = "Lovelace", Covered_all_12_months1_ = true },
        new _1095_B { Date_of_birth_ = new DateTime(1990, 5, 17), Origin_health_cover_ = "C", Covered_FirstName1_ = "Alan", Covered_LastName1_ = "Turing", Jan1_ = true },
    };

    /// <summary>
    /// PdfPig reads the stream, giving one string of extracted text per page in page order.
    /// </summary>
    private static string[] PageTexts(Stream pdf)
    {
        using var document = PdfDocument.Open(pdf);
        return document.GetPages().Select(page => page.Text).ToArray();
    }

    [Fact]
    public void PrintToPdfGivesOnePagePerStatementWithItsValues()
    {
        var pages = PageTexts(new Print_1095BIRS_2022_FrVwng().PrintToPDF(TwoStatements(), new PrintParameters()));

        Assert.Equal(2, pages.Length);
        Assert.Contains("Lovelace", pages[0]);
        Assert.Contains("123-45-6789", pages[0]);
        Assert.Contains("Turing", pages[1]);
        // The date of birth is printed as month/day/year.
        Assert.Contains("05/17/1990", pages[1]);
        Assert.DoesNotContain("Lovelace", pages[1]);
        // This word comes from the layout itself, which the pre-printed check below expects to be
        // missing.
        Assert.Contains("placeholder", pages[0]);
    }

    [Fact]
    public void SameRecipientModeKeepsOneStatementPerPage()
    {
        // Even when every slot repeats one statement, two statements still give two pages.
        var parameters = new PrintParameters { FormKind = PrintParameters.FormKindEnum.AllSameRecipient };
        var pages = PageTexts(new Print_1095BIRS_2022_OUTPUT_Lndscp().PrintToPDF(TwoStatements(), parameters));

        Assert.Equal(2, pages.Length);
        Assert.Contains("Lovelace", pages[0]);
        Assert.Contains("Turing", pages[1]);
    }

    [Fact]
    public void BackPageHasNoFieldsAndOnePagePerStatement()
    {
        // A back page has no AcroForm, so no values are drawn, yet each statement still gets a
        // page.
        var pages = PageTexts(new Print_1095BIRS_2022_Prtrt_Bckr().PrintToPDF(TwoStatements(), new PrintParameters()));

        Assert.Equal(2, pages.Length);
        Assert.All(pages, text => Assert.DoesNotContain("Lovelace", text));
    }

    [Fact]
    public void DraftAndPrePrintedModes()
    {
        var layout = new Print_1095BIRS_2022_OUTPUT_Prtrt_Prt4();
        // The watermark is drawn as text, so extraction finds it only when IsDraft is set.
        Assert.DoesNotContain("DRAFT", PageTexts(layout.PrintToPDF(TwoStatements(), new PrintParameters()))[0]);
        Assert.Contains("DRAFT", PageTexts(layout.PrintToPDF(TwoStatements(), new PrintParameters { IsDraft = true }))[0]);

        // On pre-printed paper only the data is printed.
        var dataOnly = PageTexts(layout.PrintToPDF(TwoStatements(), new PrintParameters { PrintType = PrintParameters.PrintTypeEnum.PrePrinted }))[0];
        Assert.Contains("Lovelace", dataOnly);
        Assert.DoesNotContain("placeholder", dataOnly);
    }

    [Fact]
    public void NoPrintableForms()
    {
        // Assert.Throws needs the exact type, so this must be a plain Exception.
        var error = Assert.Throws<Exception>(() => new Print_1095BIRS_2022_FrVwng().PrintToPDF(new List<object> { "not a form" }, new PrintParameters()));
        Assert.Equal("No printable forms found", error.Message);
    }

    [Fact]
    public void PrintLeavesShiftedJobWithPrinter()
    {
        var folder = Path.Combine(Path.GetTempPath(), "fireform-test-" + Guid.NewGuid().ToString("N"));
        // Printer.Folder reads this variable on every access, so the job goes to a fresh folder
        // that holds only this test's output.
        Environment.SetEnvironmentVariable(Printing.Printer.FolderVariable, folder);
        try
        {
            var layout = new Print_1095BIRS_2022_FrVwng();
            var parameters = new PrintParameters { PrePrintedOffset = new XPoint(30, 40) };
            layout.Print(TwoStatements(), parameters);

            // Both statements go into one job, so the folder must hold exactly one PDF.
            var job = Assert.Single(Directory.GetFiles(folder, "*.pdf"));
            using var printed = PdfDocument.Open(job);
            using var screen = PdfDocument.Open(layout.PrintToPDF(TwoStatements(), parameters));
            Assert.Equal(2, printed.NumberOfPages);
            var before = screen.GetPage(1).GetWords().First(w => w.Text == "Lovelace").BoundingBox;
            var after = printed.GetPage(1).GetWords().First(w => w.Text == "Lovelace").BoundingBox;
            // PDF coordinates grow upward, so 40 points down lowers the bottom by 40: a bottom at
            // 700 becomes 660. The last argument is the precision, one decimal digit.
            Assert.Equal(before.Left + 30, after.Left, 1);
            Assert.Equal(before.Bottom - 40, after.Bottom, 1);
        }
        finally
        {
            // Clearing the variable sends later prints back to the default folder.
            Environment.SetEnvironmentVariable(Printing.Printer.FolderVariable, null);
            if (Directory.Exists(folder)) Directory.Delete(folder, true);
        }
    }
}
