/*
 * Pins the 1095-B rules through IFormValidation.Validate: each test starts from a valid form,
 * breaks one rule and checks the message and the field names of the one error raised. Some tests
 * then repair the form and expect no errors, which shows which input the rule accepts.
 */
using System;
using FireFormData.Forms2022;
using FireFormInterfaces;
using FireFormValidations;
using Xunit;

public class ValidationTests
{
    /// <summary>
    /// A form with recipient SSN, code B and one covered row marked for all 12 months, which raises
    /// no error.
    /// </summary>
    private static _1095_B ValidForm() => new _1095_B
    {
        SSN_TIN_ = "123-45-6789", Origin_health_cover_ = "B",
        Covered_FirstName1_ = "Ada", Covered_LastName1_ = "Lovelace", Covered_SSN_TIN1_ = "123-45-6789", Covered_all_12_months1_ = true,
    };

    /// <summary>
    /// Assert.Single fails unless exactly one error is raised. The names are compared in order.
    /// </summary>
    private static void AssertSingleError(_1095_B form, string message, params string[] fieldNames)
    {
        var error = Assert.Single(((IFormValidation)form).Validate());
        Assert.Equal(message, error.Message);
        Assert.Equal(fieldNames, error.FieldNames);
    }

    [Fact]
    public void ValidFormHasNoErrors()
    {
        Assert.Empty(((IFormValidation)ValidForm()).Validate());
    }

    [Fact]
    public void NoCoveredIndividual()
    {
        var form = new _1095_B { SSN_TIN_ = "123-45-6789", Origin_health_cover_ = "B" };
        var error = Assert.Single(form.Validate());
        Assert.Equal("At least one covered individual in Part IV (Line 23) is required.", error.Message);
        // The error is attached to 18 names of row 1, from Covered_FirstName1_ through Dec1_.
        Assert.Equal(18, error.FieldNames.Length);
        Assert.Equal(new[] { "Covered_FirstName1_", "Dec1_" }, new[] { error.FieldNames[0], error.FieldNames[17] });
    }

    [Fact]
    public void EmployerPartDependsOnBox8Code()
    {
        var codeE = ValidForm();
        codeE.Origin_health_cover_ = "E";
        codeE.Employer_ZIP_code_ = "12345";
        // When the part must be blank, the list includes Employer_Address_2_.
        AssertSingleError(codeE, "Part II “Employer Sponsored Coverage” must be blank when code E is selected.",
            "Origin_health_cover_", "Employer_Name_", "Employer_ID_EIN_", "Employer_Address_", "Employer_Address_2_",
            "Employer_City_town_", "Employer_State_province_", "Employer_Country_code_", "Employer_ZIP_code_");

        var codeA = ValidForm();
        codeA.Origin_health_cover_ = "A";
        codeA.Employer_Name_ = "Acme";
        // When the part is required, Employer_Address_2_ is left out, so the second address line
        // may stay empty.
        AssertSingleError(codeA, "Part II “Employer Sponsored Coverage” is required when code A is selected in Box 8.",
            "Origin_health_cover_", "Employer_Name_", "Employer_ID_EIN_", "Employer_Address_", "Employer_City_town_",
            "Employer_State_province_", "Employer_Country_code_", "Employer_ZIP_code_");

        codeA.Employer_ID_EIN_ = "12-3456789";
        codeA.Employer_Address_ = "1 Main St";
        codeA.Employer_City_town_ = "Springfield";
        codeA.Employer_State_province_ = "IL";
        codeA.Employer_Country_code_ = "US";
        codeA.Employer_ZIP_code_ = "62701";
        // Once every required employer field is filled, code A passes.
        Assert.Empty(codeA.Validate());
    }

    /// <summary>
    /// A missing code, a letter after G and two letters are each rejected with the same single
    /// error.
    /// </summary>
    [Theory]
    [InlineData(null)]
    [InlineData("H")]
    [InlineData("AB")]
    public void Box8NeedsOneCodeFromAToG(string code)
    {
        var form = ValidForm();
        form.Origin_health_cover_ = code;
        AssertSingleError(form, "One of the following codes is required in box 8: A, B, C, D, E, F, or G.", "Origin_health_cover_");
    }

    [Fact]
    public void RecipientGivesSsnOrDobNotBoth()
    {
        var both = ValidForm();
        both.Date_of_birth_ = new DateTime(1980, 1, 2);
        // A recipient with both SSN and date of birth breaks the either-or rule.
        AssertSingleError(both, "Either SSN/TIN (Box 2) or DOB (Box 3) is required, not both.", "SSN_TIN_", "Date_of_birth_");

        // An SSN/TIN ending in four zeros may stand beside a DOB.
        both.SSN_TIN_ = "123-45-0000";
        Assert.Empty(both.Validate());
    }

    [Fact]
    public void CoveredRowGivesSsnOrDobNotBoth()
    {
        var form = ValidForm();
        // Row 17 shows that the rule checks rows beyond the first.
        form.Covered_FirstName17_ = "Grace";
        form.Covered_LastName17_ = "Hopper";
        form.Covered_SSN_TIN17_ = "987-65-4321";
        form.Covered_DOB17_ = new DateTime(1906, 12, 9);
        form.Dec17_ = true;
        AssertSingleError(form, "Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",
            "Covered_SSN_TIN17_", "Covered_DOB17_");
    }

    [Fact]
    public void AllTwelveMonthsExcludesMonthBoxes()
    {
        var form = ValidForm();
        form.Dec1_ = true;
        var error = Assert.Single(form.Validate());
        Assert.Equal("Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.", error.Message);
        // The range [..2] checks only the first two names. The rest of the list is not asserted.
        Assert.Equal(new[] { "Covered_all_12_months1_", "Jan1_" }, error.FieldNames[..2]);
    }

    [Fact]
    public void CoveredRowInUseNeedsFirstAndLastName()
    {
        var form = ValidForm();
        // Row 18 has an SSN and a duration but no last name, so it counts as in use and needs both
        // names.
        form.Covered_SSN_TIN18_ = "987-65-4321";
        form.Covered_all_12_months18_ = true;
        form.Covered_FirstName18_ = "Grace";
        AssertSingleError(form, "First and Last Names are required for Covered Individuals.", "Covered_FirstName18_", "Covered_LastName18_");
    }

    [Fact]
    public void NamedRowNeedsDuration()
    {
        var form = ValidForm();
        form.Covered_FirstName5_ = "Grace";
        form.Covered_LastName5_ = "Hopper";
        form.Covered_DOB5_ = new DateTime(1906, 12, 9);
        var error = Assert.Single(form.Validate());
        Assert.Equal("You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.", error.Message);
        // Only the presence of this name is pinned, not the full list.
        Assert.Contains("Row5MayCovered", error.FieldNames);

        // Row 5 counts its short-named months too.
        form.Apr5_ = true;
        // Ticking one month box gives row 5 a duration and clears the error.
        Assert.Empty(form.Validate());
    }
}
