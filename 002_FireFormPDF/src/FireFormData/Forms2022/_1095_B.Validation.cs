/*
 * Checks the values held in this form's properties and reports each broken rule as a message
 * naming the fields involved. FormValidation is one long run of ValidateTrue calls: header rules
 * on box 8 (Origin_health_cover_), the employer block and the filer's SSN/TIN and date of birth,
 * then four rule families repeated once for each covered-individual row from 1 to 18. Every
 * condition is built from IsEmpty, IsTrue, IsEqual and IsMatch, called by simple name, partly
 * through the static import of ValidatorExtensions. The coverage-box and SSN/DOB row rules treat a
 * row as named when any of first name, middle initial or last name is filled. The name rule
 * instead demands both first and last name.
 */
using System;using FireFormInterfaces;using   FireFormInterfaces.Forms2022  ;using static   FireFormValidations.  ValidatorExtensions;namespace FireFormData.Forms2022{
public partial class _1095_B:I_1095_B
{
/// <summary>
/// FormValidation runs every rule in turn. Each ValidateTrue condition is true when the form is in
/// error, and the names after the message are the fields the error is attached to. The rules are
/// independent, so their order does not change which errors are raised. This first rule looks only
/// at row 1: it fires when row 1 has no name, SSN/TIN or DOB and neither the all-12-months box nor
/// any month box is ticked. Rows 2 to 18 are never read here.
/// </summary>
void FormValidation(){ValidateTrue(
//At least one Covered individual required
Covered_FirstName1_.IsEmpty()&&Covered_MiddleInitial1_.IsEmpty()&&Covered_LastName1_.IsEmpty()&&Covered_SSN_TIN1_.IsEmpty()&&Covered_DOB1_.IsEmpty()&&(!Covered_all_12_months1_.IsTrue()&&(!Jan1_.IsTrue()&&!Feb1_.IsTrue()&&!Mar1_.IsTrue()&&!Apr1_.IsTrue()&&!May1_.IsTrue()&&!Jun1_.IsTrue()&&!Jul1_.IsTrue()&&!Aug1_.IsTrue()&&!Sep1_.IsTrue()&&!Oct1_.IsTrue()&&!Nov1_.IsTrue()&&!Dec1_.IsTrue())),"At least one covered individual in Part IV (Line 23) is required.",nameof(Covered_FirstName1_),nameof(Covered_MiddleInitial1_),nameof(Covered_LastName1_),nameof(Covered_SSN_TIN1_),nameof(Covered_DOB1_),nameof(Covered_all_12_months1_),nameof(Jan1_),nameof(Feb1_),nameof(Mar1_),nameof(Apr1_),nameof(May1_),nameof(Jun1_),nameof(Jul1_),nameof(Aug1_),nameof(Sep1_),nameof(Oct1_),nameof(Nov1_),nameof(Dec1_));//End validation
// Fires when box 8 equals E and any of the eight employer fields has text, Address 2 included. The
// inner test !(seven fields empty) || ZIP filled reduces to "any of the eight is filled", because
// ZIP is the one field left out of the conjunction. Example: code E with nothing entered but a ZIP
// of 12345 makes the right-hand term true, so the message is raised with all nine field names.
ValidateTrue(//This must be blank
Origin_health_cover_.IsEqual("E")&&(!(Employer_Name_.IsEmpty()&&Employer_ID_EIN_.IsEmpty()&&Employer_Address_.IsEmpty()&&Employer_Address_2_.IsEmpty()&&Employer_City_town_.IsEmpty()&&Employer_State_province_.IsEmpty()&&Employer_Country_code_.IsEmpty())||!Employer_ZIP_code_.IsEmpty()),
		"Part II “Employer Sponsored Coverage” must be blank when code E is selected.",nameof(Origin_health_cover_),nameof(Employer_Name_),nameof(Employer_ID_EIN_),nameof(Employer_Address_),nameof(Employer_Address_2_),
		nameof(Employer_City_town_),nameof(Employer_State_province_),nameof(Employer_Country_code_),nameof(Employer_ZIP_code_));//End validation
// Fires when box 8 equals A and the employer block is incomplete. That means any of name, EIN,
// address, city, state or country code is empty, or the ZIP is empty. Address 2 is not tested and
// not listed, unlike the code E rule above. Example: code A with every field filled except the
// country code makes the inner conjunction false, its negation true, and the message is raised.
ValidateTrue(//This must be completed
Origin_health_cover_.IsEqual("A")&&(!(!Employer_Name_.IsEmpty()&&!Employer_ID_EIN_.IsEmpty()&&!Employer_Address_.IsEmpty()&&!Employer_City_town_.IsEmpty()&&!Employer_State_province_.IsEmpty()&&!Employer_Country_code_.IsEmpty())||Employer_ZIP_code_.IsEmpty()),
		"Part II “Employer Sponsored Coverage” is required when code A is selected in Box 8.",nameof(Origin_health_cover_),nameof(Employer_Name_),nameof(Employer_ID_EIN_),nameof(Employer_Address_),nameof(Employer_City_town_),
		nameof(Employer_State_province_),nameof(Employer_Country_code_),nameof(Employer_ZIP_code_));//End validation
// Fires when box 8 is empty or its value does not match the pattern. The ^ and $ anchors force the
// whole value to be one of the seven letters, so "AB" or "A " fail and raise the message. Because
// an empty box also fires it, box 8 is in effect required. The E and A rules above raise nothing
// for an empty box, since their IsEqual tests fail first.
ValidateTrue(//Code enum in Box 8
Origin_health_cover_.IsEmpty()||!Origin_health_cover_.IsMatch("^(A|B|C|D|E|F|G)$"),"One of the following codes is required in box 8: A, B, C, D, E, F, or G.",nameof(Origin_health_cover_));//End validation
// Covers the filer's SSN/TIN and DOB boxes with one shared message. Since && binds tighter than
// ||, this reads as (SSN filled && SSN not matching (0{4})$ && DOB filled) || (both empty). So it
// fires when neither box is filled, or when both are filled and the SSN/TIN value does not end in
// four zeros. Example: a DOB with an SSN ending 6789 fires, the same DOB with an SSN ending 0000
// does not, and either box alone never fires.
ValidateTrue(//Only print SSN or DOB not both
!SSN_TIN_.IsEmpty()&&!SSN_TIN_.IsMatch("(0{4})$")&&!Date_of_birth_.IsEmpty()||SSN_TIN_.IsEmpty()&&Date_of_birth_.IsEmpty(),"Either SSN/TIN (Box 2) or DOB (Box 3) is required, not both.",nameof(SSN_TIN_),nameof(Date_of_birth_));//End validation
// Row 1 coverage-box rule: fires when any name part is filled and neither the all-12 box nor any
// month box is ticked. A middle initial alone counts as a name here. Example: last name entered
// with just Jun1_ ticked makes the OR true and its negation false, so nothing is raised.
ValidateTrue(//Name required to be completed
!(Covered_FirstName1_.IsEmpty()&&Covered_MiddleInitial1_.IsEmpty()&&Covered_LastName1_.IsEmpty())&&!(Covered_all_12_months1_.IsTrue()||Jan1_.IsTrue()||Feb1_.IsTrue()||Mar1_.IsTrue()||Apr1_.IsTrue()||May1_.IsTrue()||Jun1_.IsTrue()||Jul1_.IsTrue()||Aug1_.IsTrue()||Sep1_.IsTrue()||Oct1_.IsTrue()||Nov1_.IsTrue()||Dec1_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName1_),nameof(Covered_MiddleInitial1_),nameof(Covered_LastName1_),nameof(Covered_all_12_months1_),nameof(Jan1_),nameof(Feb1_),nameof(Mar1_),nameof(Apr1_),
		nameof(May1_),nameof(Jun1_),nameof(Jul1_),nameof(Aug1_),nameof(Sep1_),nameof(Oct1_),nameof(Nov1_),nameof(Dec1_));//End validation

// Row 2 version of the coverage-box rule, with the same month field pattern as row 1 (Jan2_ to
// Dec2_). Example: a first name with no box ticked leaves the OR false, its negation true, and the
// message is raised with all sixteen row 2 field names.
ValidateTrue(//Name required to be completed
!(Covered_FirstName2_.IsEmpty()&&Covered_MiddleInitial2_.IsEmpty()&&Covered_LastName2_.IsEmpty())&&!(Covered_all_12_months2_.IsTrue()||Jan2_.IsTrue()||Feb2_.IsTrue()||Mar2_.IsTrue()||Apr2_.IsTrue()||May2_.IsTrue()||Jun2_.IsTrue()||Jul2_.IsTrue()||Aug2_.IsTrue()||Sep2_.IsTrue()||Oct2_.IsTrue()||Nov2_.IsTrue()||Dec2_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName2_),
		nameof(Covered_MiddleInitial2_),nameof(Covered_LastName2_),nameof(Covered_all_12_months2_),nameof(Jan2_),nameof(Feb2_),nameof(Mar2_),nameof(Apr2_),nameof(May2_),nameof(Jun2_),nameof(Jul2_),nameof(Aug2_),nameof(Sep2_),nameof(Oct2_),nameof(Nov2_),nameof(Dec2_));//End validation

// Row 3 coverage-box rule. When all three name parts are empty, the left side is false and &&
// short-circuits, so the month boxes are never read. An unnamed row with ticked months therefore
// passes this rule and is left to the name rule further down.
ValidateTrue(//Name required to be completed
!(Covered_FirstName3_.IsEmpty()&&Covered_MiddleInitial3_.IsEmpty()&&Covered_LastName3_.IsEmpty())&&!(Covered_all_12_months3_.IsTrue()||Jan3_.IsTrue()||Feb3_.IsTrue()||Mar3_.IsTrue()||Apr3_.IsTrue()||May3_.IsTrue()||Jun3_.IsTrue()||Jul3_.IsTrue()||Aug3_.IsTrue()||Sep3_.IsTrue()||Oct3_.IsTrue()||Nov3_.IsTrue()||Dec3_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName3_),
		nameof(Covered_MiddleInitial3_),nameof(Covered_LastName3_),nameof(Covered_all_12_months3_),nameof(Jan3_),nameof(Feb3_),nameof(Mar3_),nameof(Apr3_),nameof(May3_),nameof(Jun3_),nameof(Jul3_),nameof(Aug3_),nameof(Sep3_),nameof(Oct3_),nameof(Nov3_),nameof(Dec3_));//End validation

// Row 4 coverage-box rule. Nothing loops over rows: each of the eighteen rows has its own call in
// each family. A change to the rule has to be copied into every row's call, or the rows will drift
// apart.
ValidateTrue(//Name required to be completed
!(Covered_FirstName4_.IsEmpty()&&Covered_MiddleInitial4_.IsEmpty()&&Covered_LastName4_.IsEmpty())&&!(Covered_all_12_months4_.IsTrue()||Jan4_.IsTrue()||Feb4_.IsTrue()||Mar4_.IsTrue()||Apr4_.IsTrue()||May4_.IsTrue()||Jun4_.IsTrue()||Jul4_.IsTrue()||Aug4_.IsTrue()||Sep4_.IsTrue()||Oct4_.IsTrue()||Nov4_.IsTrue()||Dec4_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName4_),
		nameof(Covered_MiddleInitial4_),nameof(Covered_LastName4_),nameof(Covered_all_12_months4_),nameof(Jan4_),nameof(Feb4_),nameof(Mar4_),nameof(Apr4_),nameof(May4_),nameof(Jun4_),nameof(Jul4_),nameof(Aug4_),nameof(Sep4_),nameof(Oct4_),nameof(Nov4_),nameof(Dec4_));//End validation

// Row 5 coverage-box rule. This row mixes field names: Jan5_ to Apr5_, then Row5MayCovered to
// Row5NovemberCovered, then Dec5_. The same mix appears in every other row 5 rule, both in the
// condition and in the nameof list.
ValidateTrue(//Name required to be completed
!(Covered_FirstName5_.IsEmpty()&&Covered_MiddleInitial5_.IsEmpty()&&Covered_LastName5_.IsEmpty())&&!(Covered_all_12_months5_.IsTrue()||Jan5_.IsTrue()||Feb5_.IsTrue()||Mar5_.IsTrue()||Apr5_.IsTrue()||Row5MayCovered.IsTrue()||Row5JuneCovered.IsTrue()||Row5JulyCovered.IsTrue()||Row5AugustCovered.IsTrue()||Row5SeptemberCovered.IsTrue()||Row5OctoberCovered.IsTrue()||Row5NovemberCovered.IsTrue()||Dec5_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName5_),
		nameof(Covered_MiddleInitial5_),nameof(Covered_LastName5_),nameof(Covered_all_12_months5_),nameof(Jan5_),nameof(Feb5_),nameof(Mar5_),nameof(Apr5_),nameof(Row5MayCovered),nameof(Row5JuneCovered),nameof(Row5JulyCovered),nameof(Row5AugustCovered),nameof(Row5SeptemberCovered),nameof(Row5OctoberCovered),nameof(Row5NovemberCovered),nameof(Dec5_));//End validation

// Row 6 coverage-box rule. Rows 6 to 16 name January to November as PersonNMonthCovered, for
// example Person6JanuaryCovered. December keeps the DecN_ form (Dec6_).
ValidateTrue(//Name required to be completed
!(Covered_FirstName6_.IsEmpty()&&Covered_MiddleInitial6_.IsEmpty()&&Covered_LastName6_.IsEmpty())&&!(Covered_all_12_months6_.IsTrue()||Person6JanuaryCovered.IsTrue()||Person6FebruaryCovered.IsTrue()||Person6MarchCovered.IsTrue()||Person6AprilCovered.IsTrue()||Person6MayCovered.IsTrue()||Person6JuneCovered.IsTrue()||Person6JulyCovered.IsTrue()||Person6AugustCovered.IsTrue()||Person6SeptemberCovered.IsTrue()||Person6OctoberCovered.IsTrue()||Person6NovemberCovered.IsTrue()||Dec6_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName6_),
		nameof(Covered_MiddleInitial6_),nameof(Covered_LastName6_),nameof(Covered_all_12_months6_),nameof(Person6JanuaryCovered),nameof(Person6FebruaryCovered),nameof(Person6MarchCovered),nameof(Person6AprilCovered),nameof(Person6MayCovered),nameof(Person6JuneCovered),nameof(Person6JulyCovered),nameof(Person6AugustCovered),nameof(Person6SeptemberCovered),nameof(Person6OctoberCovered),nameof(Person6NovemberCovered),nameof(Dec6_));//End validation

// Row 7 coverage-box rule. Example: a middle initial of "Q" and no boxes ticked counts as a named
// row with no coverage, so the message is raised even though first and last name are blank.
ValidateTrue(//Name required to be completed
!(Covered_FirstName7_.IsEmpty()&&Covered_MiddleInitial7_.IsEmpty()&&Covered_LastName7_.IsEmpty())&&!(Covered_all_12_months7_.IsTrue()||Person7JanuaryCovered.IsTrue()||Person7FebruaryCovered.IsTrue()||Person7MarchCovered.IsTrue()||Person7AprilCovered.IsTrue()||Person7MayCovered.IsTrue()||Person7JuneCovered.IsTrue()||Person7JulyCovered.IsTrue()||Person7AugustCovered.IsTrue()||Person7SeptemberCovered.IsTrue()||Person7OctoberCovered.IsTrue()||Person7NovemberCovered.IsTrue()||Dec7_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName7_),
		nameof(Covered_MiddleInitial7_),nameof(Covered_LastName7_),nameof(Covered_all_12_months7_),nameof(Person7JanuaryCovered),nameof(Person7FebruaryCovered),nameof(Person7MarchCovered),nameof(Person7AprilCovered),nameof(Person7MayCovered),nameof(Person7JuneCovered),nameof(Person7JulyCovered),nameof(Person7AugustCovered),nameof(Person7SeptemberCovered),nameof(Person7OctoberCovered),nameof(Person7NovemberCovered),nameof(Dec7_));//End validation

// Row 8 coverage-box rule. Ticking only Covered_all_12_months8_ satisfies it, since that box alone
// makes the OR true. Whether the month boxes are also ticked is left to the one-column rule
// further down.
ValidateTrue(//Name required to be completed
!(Covered_FirstName8_.IsEmpty()&&Covered_MiddleInitial8_.IsEmpty()&&Covered_LastName8_.IsEmpty())&&!(Covered_all_12_months8_.IsTrue()||Person8JanuaryCovered.IsTrue()||Person8FebruaryCovered.IsTrue()||Person8MarchCovered.IsTrue()||Person8AprilCovered.IsTrue()||Person8MayCovered.IsTrue()||Person8JuneCovered.IsTrue()||Person8JulyCovered.IsTrue()||Person8AugustCovered.IsTrue()||Person8SeptemberCovered.IsTrue()||Person8OctoberCovered.IsTrue()||Person8NovemberCovered.IsTrue()||Dec8_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName8_),
		nameof(Covered_MiddleInitial8_),nameof(Covered_LastName8_),nameof(Covered_all_12_months8_),nameof(Person8JanuaryCovered),nameof(Person8FebruaryCovered),nameof(Person8MarchCovered),nameof(Person8AprilCovered),nameof(Person8MayCovered),nameof(Person8JuneCovered),nameof(Person8JulyCovered),nameof(Person8AugustCovered),nameof(Person8SeptemberCovered),nameof(Person8OctoberCovered),nameof(Person8NovemberCovered),nameof(Dec8_));//End validation

// Row 9 coverage-box rule. Any single one of the thirteen boxes is enough. Example:
// Person9SeptemberCovered alone turns the negated OR false, so no error is raised for a named row
// 9.
ValidateTrue(//Name required to be completed
!(Covered_FirstName9_.IsEmpty()&&Covered_MiddleInitial9_.IsEmpty()&&Covered_LastName9_.IsEmpty())&&!(Covered_all_12_months9_.IsTrue()||Person9JanuaryCovered.IsTrue()||Person9FebruaryCovered.IsTrue()||Person9MarchCovered.IsTrue()||Person9AprilCovered.IsTrue()||Person9MayCovered.IsTrue()||Person9JuneCovered.IsTrue()||Person9JulyCovered.IsTrue()||Person9AugustCovered.IsTrue()||Person9SeptemberCovered.IsTrue()||Person9OctoberCovered.IsTrue()||Person9NovemberCovered.IsTrue()||Dec9_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName9_),
		nameof(Covered_MiddleInitial9_),nameof(Covered_LastName9_),nameof(Covered_all_12_months9_),nameof(Person9JanuaryCovered),nameof(Person9FebruaryCovered),nameof(Person9MarchCovered),nameof(Person9AprilCovered),nameof(Person9MayCovered),nameof(Person9JuneCovered),nameof(Person9JulyCovered),nameof(Person9AugustCovered),nameof(Person9SeptemberCovered),nameof(Person9OctoberCovered),nameof(Person9NovemberCovered),nameof(Dec9_));//End validation

// Row 10 coverage-box rule, using Person10JanuaryCovered to Person10NovemberCovered and Dec10_.
// The message is attached to the three name fields as well as the thirteen boxes.
ValidateTrue(//Name required to be completed
!(Covered_FirstName10_.IsEmpty()&&Covered_MiddleInitial10_.IsEmpty()&&Covered_LastName10_.IsEmpty())&&!(Covered_all_12_months10_.IsTrue()||Person10JanuaryCovered.IsTrue()||Person10FebruaryCovered.IsTrue()||Person10MarchCovered.IsTrue()||Person10AprilCovered.IsTrue()||Person10MayCovered.IsTrue()||Person10JuneCovered.IsTrue()||Person10JulyCovered.IsTrue()||Person10AugustCovered.IsTrue()||Person10SeptemberCovered.IsTrue()||Person10OctoberCovered.IsTrue()||Person10NovemberCovered.IsTrue()||Dec10_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName10_),
		nameof(Covered_MiddleInitial10_),nameof(Covered_LastName10_),nameof(Covered_all_12_months10_),nameof(Person10JanuaryCovered),nameof(Person10FebruaryCovered),nameof(Person10MarchCovered),nameof(Person10AprilCovered),nameof(Person10MayCovered),nameof(Person10JuneCovered),nameof(Person10JulyCovered),nameof(Person10AugustCovered),nameof(Person10SeptemberCovered),nameof(Person10OctoberCovered),nameof(Person10NovemberCovered),nameof(Dec10_));//End validation

// Row 11 coverage-box rule. The condition tests only names against boxes; SSN/TIN and DOB play no
// part here and are checked by the row 11 SSN/DOB rule instead.
ValidateTrue(//Name required to be completed
!(Covered_FirstName11_.IsEmpty()&&Covered_MiddleInitial11_.IsEmpty()&&Covered_LastName11_.IsEmpty())&&!(Covered_all_12_months11_.IsTrue()||Person11JanuaryCovered.IsTrue()||Person11FebruaryCovered.IsTrue()||Person11MarchCovered.IsTrue()||Person11AprilCovered.IsTrue()||Person11MayCovered.IsTrue()||Person11JuneCovered.IsTrue()||Person11JulyCovered.IsTrue()||Person11AugustCovered.IsTrue()||Person11SeptemberCovered.IsTrue()||Person11OctoberCovered.IsTrue()||Person11NovemberCovered.IsTrue()||Dec11_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName11_),
		nameof(Covered_MiddleInitial11_),nameof(Covered_LastName11_),nameof(Covered_all_12_months11_),nameof(Person11JanuaryCovered),nameof(Person11FebruaryCovered),nameof(Person11MarchCovered),nameof(Person11AprilCovered),nameof(Person11MayCovered),nameof(Person11JuneCovered),nameof(Person11JulyCovered),nameof(Person11AugustCovered),nameof(Person11SeptemberCovered),nameof(Person11OctoberCovered),nameof(Person11NovemberCovered),nameof(Dec11_));//End validation

// Row 12 coverage-box rule. Example: first and last name filled with just Dec12_ ticked passes,
// because the trailing Dec12_ term makes the OR true.
ValidateTrue(//Name required to be completed
!(Covered_FirstName12_.IsEmpty()&&Covered_MiddleInitial12_.IsEmpty()&&Covered_LastName12_.IsEmpty())&&!(Covered_all_12_months12_.IsTrue()||Person12JanuaryCovered.IsTrue()||Person12FebruaryCovered.IsTrue()||Person12MarchCovered.IsTrue()||Person12AprilCovered.IsTrue()||Person12MayCovered.IsTrue()||Person12JuneCovered.IsTrue()||Person12JulyCovered.IsTrue()||Person12AugustCovered.IsTrue()||Person12SeptemberCovered.IsTrue()||Person12OctoberCovered.IsTrue()||Person12NovemberCovered.IsTrue()||Dec12_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName12_),
		nameof(Covered_MiddleInitial12_),nameof(Covered_LastName12_),nameof(Covered_all_12_months12_),nameof(Person12JanuaryCovered),nameof(Person12FebruaryCovered),nameof(Person12MarchCovered),nameof(Person12AprilCovered),nameof(Person12MayCovered),nameof(Person12JuneCovered),nameof(Person12JulyCovered),nameof(Person12AugustCovered),nameof(Person12SeptemberCovered),nameof(Person12OctoberCovered),nameof(Person12NovemberCovered),nameof(Dec12_));//End validation

// Row 13 coverage-box rule, same shape as the other PersonN rows. A fully blank row 13 makes the
// left conjunct false, so nothing is raised.
ValidateTrue(//Name required to be completed
!(Covered_FirstName13_.IsEmpty()&&Covered_MiddleInitial13_.IsEmpty()&&Covered_LastName13_.IsEmpty())&&!(Covered_all_12_months13_.IsTrue()||Person13JanuaryCovered.IsTrue()||Person13FebruaryCovered.IsTrue()||Person13MarchCovered.IsTrue()||Person13AprilCovered.IsTrue()||Person13MayCovered.IsTrue()||Person13JuneCovered.IsTrue()||Person13JulyCovered.IsTrue()||Person13AugustCovered.IsTrue()||Person13SeptemberCovered.IsTrue()||Person13OctoberCovered.IsTrue()||Person13NovemberCovered.IsTrue()||Dec13_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName13_),
		nameof(Covered_MiddleInitial13_),nameof(Covered_LastName13_),nameof(Covered_all_12_months13_),nameof(Person13JanuaryCovered),nameof(Person13FebruaryCovered),nameof(Person13MarchCovered),nameof(Person13AprilCovered),nameof(Person13MayCovered),nameof(Person13JuneCovered),nameof(Person13JulyCovered),nameof(Person13AugustCovered),nameof(Person13SeptemberCovered),nameof(Person13OctoberCovered),nameof(Person13NovemberCovered),nameof(Dec13_));//End validation

// Row 14 coverage-box rule. The error text is shared word for word by all eighteen rows, so the
// attached field names are what identify which row broke the rule.
ValidateTrue(//Name required to be completed
!(Covered_FirstName14_.IsEmpty()&&Covered_MiddleInitial14_.IsEmpty()&&Covered_LastName14_.IsEmpty())&&!(Covered_all_12_months14_.IsTrue()||Person14JanuaryCovered.IsTrue()||Person14FebruaryCovered.IsTrue()||Person14MarchCovered.IsTrue()||Person14AprilCovered.IsTrue()||Person14MayCovered.IsTrue()||Person14JuneCovered.IsTrue()||Person14JulyCovered.IsTrue()||Person14AugustCovered.IsTrue()||Person14SeptemberCovered.IsTrue()||Person14OctoberCovered.IsTrue()||Person14NovemberCovered.IsTrue()||Dec14_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName14_),
		nameof(Covered_MiddleInitial14_),nameof(Covered_LastName14_),nameof(Covered_all_12_months14_),nameof(Person14JanuaryCovered),nameof(Person14FebruaryCovered),nameof(Person14MarchCovered),nameof(Person14AprilCovered),nameof(Person14MayCovered),nameof(Person14JuneCovered),nameof(Person14JulyCovered),nameof(Person14AugustCovered),nameof(Person14SeptemberCovered),nameof(Person14OctoberCovered),nameof(Person14NovemberCovered),nameof(Dec14_));//End validation

// Row 15 coverage-box rule. Example: last name filled with Person15MarchCovered and
// Person15AprilCovered ticked passes; clearing both ticks raises the message.
ValidateTrue(//Name required to be completed
!(Covered_FirstName15_.IsEmpty()&&Covered_MiddleInitial15_.IsEmpty()&&Covered_LastName15_.IsEmpty())&&!(Covered_all_12_months15_.IsTrue()||Person15JanuaryCovered.IsTrue()||Person15FebruaryCovered.IsTrue()||Person15MarchCovered.IsTrue()||Person15AprilCovered.IsTrue()||Person15MayCovered.IsTrue()||Person15JuneCovered.IsTrue()||Person15JulyCovered.IsTrue()||Person15AugustCovered.IsTrue()||Person15SeptemberCovered.IsTrue()||Person15OctoberCovered.IsTrue()||Person15NovemberCovered.IsTrue()||Dec15_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName15_),
		nameof(Covered_MiddleInitial15_),nameof(Covered_LastName15_),nameof(Covered_all_12_months15_),nameof(Person15JanuaryCovered),nameof(Person15FebruaryCovered),nameof(Person15MarchCovered),nameof(Person15AprilCovered),nameof(Person15MayCovered),nameof(Person15JuneCovered),nameof(Person15JulyCovered),nameof(Person15AugustCovered),nameof(Person15SeptemberCovered),nameof(Person15OctoberCovered),nameof(Person15NovemberCovered),nameof(Dec15_));//End validation

// Row 16 coverage-box rule, the last row using the PersonN month names. Dec16_ keeps the DecN_
// form.
ValidateTrue(//Name required to be completed
!(Covered_FirstName16_.IsEmpty()&&Covered_MiddleInitial16_.IsEmpty()&&Covered_LastName16_.IsEmpty())&&!(Covered_all_12_months16_.IsTrue()||Person16JanuaryCovered.IsTrue()||Person16FebruaryCovered.IsTrue()||Person16MarchCovered.IsTrue()||Person16AprilCovered.IsTrue()||Person16MayCovered.IsTrue()||Person16JuneCovered.IsTrue()||Person16JulyCovered.IsTrue()||Person16AugustCovered.IsTrue()||Person16SeptemberCovered.IsTrue()||Person16OctoberCovered.IsTrue()||Person16NovemberCovered.IsTrue()||Dec16_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName16_),
		nameof(Covered_MiddleInitial16_),nameof(Covered_LastName16_),nameof(Covered_all_12_months16_),nameof(Person16JanuaryCovered),nameof(Person16FebruaryCovered),nameof(Person16MarchCovered),nameof(Person16AprilCovered),nameof(Person16MayCovered),nameof(Person16JuneCovered),nameof(Person16JulyCovered),nameof(Person16AugustCovered),nameof(Person16SeptemberCovered),nameof(Person16OctoberCovered),nameof(Person16NovemberCovered),nameof(Dec16_));//End validation

// Row 17 coverage-box rule. Rows 17 and 18 go back to the short month names Jan17_ to Dec17_, as
// in rows 1 to 4.
ValidateTrue(//Name required to be completed
!(Covered_FirstName17_.IsEmpty()&&Covered_MiddleInitial17_.IsEmpty()&&Covered_LastName17_.IsEmpty())&&!(Covered_all_12_months17_.IsTrue()||Jan17_.IsTrue()||Feb17_.IsTrue()||Mar17_.IsTrue()||Apr17_.IsTrue()||May17_.IsTrue()||Jun17_.IsTrue()||Jul17_.IsTrue()||Aug17_.IsTrue()||Sep17_.IsTrue()||Oct17_.IsTrue()||Nov17_.IsTrue()||Dec17_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName17_),
		nameof(Covered_MiddleInitial17_),nameof(Covered_LastName17_),nameof(Covered_all_12_months17_),nameof(Jan17_),nameof(Feb17_),nameof(Mar17_),nameof(Apr17_),nameof(May17_),nameof(Jun17_),nameof(Jul17_),nameof(Aug17_),nameof(Sep17_),nameof(Oct17_),nameof(Nov17_),nameof(Dec17_));//End validation

// Row 18 coverage-box rule, the last row this family checks. Example: a name with no box ticked
// raises the message here just as it does in any other row.
ValidateTrue(//Name required to be completed
!(Covered_FirstName18_.IsEmpty()&&Covered_MiddleInitial18_.IsEmpty()&&Covered_LastName18_.IsEmpty())&&!(Covered_all_12_months18_.IsTrue()||Jan18_.IsTrue()||Feb18_.IsTrue()||Mar18_.IsTrue()||Apr18_.IsTrue()||May18_.IsTrue()||Jun18_.IsTrue()||Jul18_.IsTrue()||Aug18_.IsTrue()||Sep18_.IsTrue()||Oct18_.IsTrue()||Nov18_.IsTrue()||Dec18_.IsTrue()),"You must select either box (d) (Covered all 12 months) or box (e) (Months of Coverage) for each covered individual listed in box (a) to indicate the duration of coverage.",nameof(Covered_FirstName18_),
		nameof(Covered_MiddleInitial18_),nameof(Covered_LastName18_),nameof(Covered_all_12_months18_),nameof(Jan18_),nameof(Feb18_),nameof(Mar18_),nameof(Apr18_),nameof(May18_),nameof(Jun18_),nameof(Jul18_),nameof(Aug18_),nameof(Sep18_),nameof(Oct18_),nameof(Nov18_),nameof(Dec18_));//End validation

// Row 1 one-column rule: fires when the all-12 box and at least one month box are both ticked.
// Splitting Dec1_ off in its own term gives the same result as one flat OR. No name is tested, so
// even an unnamed row with both columns ticked raises it. Example: all-12 plus Mar1_ fires, while
// all-12 alone does not.
ValidateTrue(
Covered_all_12_months1_.IsTrue()&&((Jan1_.IsTrue()||Feb1_.IsTrue()||Mar1_.IsTrue()||Apr1_.IsTrue()||May1_.IsTrue()||Jun1_.IsTrue()||Jul1_.IsTrue()||Aug1_.IsTrue()||Sep1_.IsTrue()||Oct1_.IsTrue()||Nov1_.IsTrue())||Dec1_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months1_),nameof(Jan1_),nameof(Feb1_),nameof(Mar1_),nameof(Apr1_),
	nameof(May1_),nameof(Jun1_),nameof(Jul1_),nameof(Aug1_),nameof(Sep1_),nameof(Oct1_),nameof(Nov1_),nameof(Dec1_));//End validation

// Row 2 one-column rule. Example: Covered_all_12_months2_ alone gives false for the month group,
// so nothing is raised. Adding just Dec2_ makes the separate December term true, and the message
// is raised.
ValidateTrue(
Covered_all_12_months2_.IsTrue()&&((Jan2_.IsTrue()||Feb2_.IsTrue()||Mar2_.IsTrue()||Apr2_.IsTrue()||May2_.IsTrue()||Jun2_.IsTrue()||Jul2_.IsTrue()||Aug2_.IsTrue()||Sep2_.IsTrue()||Oct2_.IsTrue()||Nov2_.IsTrue())||Dec2_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months2_),nameof(Jan2_),nameof(Feb2_),nameof(Mar2_),nameof(Apr2_),
	nameof(May2_),nameof(Jun2_),nameof(Jul2_),nameof(Aug2_),nameof(Sep2_),nameof(Oct2_),nameof(Nov2_),nameof(Dec2_));//End validation

// Row 3 one-column rule. If the all-12 box is unticked, && short-circuits, so month boxes alone
// never fire this rule. Taken with the row 3 coverage-box rule, a named row passes both only with
// all-12 alone or with months alone.
ValidateTrue(
Covered_all_12_months3_.IsTrue()&&((Jan3_.IsTrue()||Feb3_.IsTrue()||Mar3_.IsTrue()||Apr3_.IsTrue()||May3_.IsTrue()||Jun3_.IsTrue()||Jul3_.IsTrue()||Aug3_.IsTrue()||Sep3_.IsTrue()||Oct3_.IsTrue()||Nov3_.IsTrue())||Dec3_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months3_),nameof(Jan3_),nameof(Feb3_),nameof(Mar3_),nameof(Apr3_),
	nameof(May3_),nameof(Jun3_),nameof(Jul3_),nameof(Aug3_),nameof(Sep3_),nameof(Oct3_),nameof(Nov3_),nameof(Dec3_));//End validation

// Row 4 one-column rule. The message names the thirteen coverage boxes but no name fields, since
// names play no part in the condition.
ValidateTrue(
Covered_all_12_months4_.IsTrue()&&((Jan4_.IsTrue()||Feb4_.IsTrue()||Mar4_.IsTrue()||Apr4_.IsTrue()||May4_.IsTrue()||Jun4_.IsTrue()||Jul4_.IsTrue()||Aug4_.IsTrue()||Sep4_.IsTrue()||Oct4_.IsTrue()||Nov4_.IsTrue())||Dec4_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months4_),nameof(Jan4_),nameof(Feb4_),nameof(Mar4_),nameof(Apr4_),
	nameof(May4_),nameof(Jun4_),nameof(Jul4_),nameof(Aug4_),nameof(Sep4_),nameof(Oct4_),nameof(Nov4_),nameof(Dec4_));//End validation

// Row 5 one-column rule, using the mixed row 5 names Jan5_ to Apr5_, Row5MayCovered to
// Row5NovemberCovered, and Dec5_. Example: all-12 with Row5JulyCovered ticked fires.
ValidateTrue(
Covered_all_12_months5_.IsTrue()&&((Jan5_.IsTrue()||Feb5_.IsTrue()||Mar5_.IsTrue()||Apr5_.IsTrue()||Row5MayCovered.IsTrue()||Row5JuneCovered.IsTrue()||Row5JulyCovered.IsTrue()||Row5AugustCovered.IsTrue()||Row5SeptemberCovered.IsTrue()||Row5OctoberCovered.IsTrue()||Row5NovemberCovered.IsTrue())||Dec5_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months5_),nameof(Jan5_),nameof(Feb5_),nameof(Mar5_),nameof(Apr5_),
	nameof(Row5MayCovered),nameof(Row5JuneCovered),nameof(Row5JulyCovered),nameof(Row5AugustCovered),nameof(Row5SeptemberCovered),nameof(Row5OctoberCovered),nameof(Row5NovemberCovered),nameof(Dec5_));//End validation

// Row 6 one-column rule, over Person6JanuaryCovered to Person6NovemberCovered plus Dec6_. Example:
// all-12 with no month ticked passes.
ValidateTrue(
Covered_all_12_months6_.IsTrue()&&((Person6JanuaryCovered.IsTrue()||Person6FebruaryCovered.IsTrue()||Person6MarchCovered.IsTrue()||Person6AprilCovered.IsTrue()||Person6MayCovered.IsTrue()||Person6JuneCovered.IsTrue()||Person6JulyCovered.IsTrue()||Person6AugustCovered.IsTrue()||Person6SeptemberCovered.IsTrue()||Person6OctoberCovered.IsTrue()||Person6NovemberCovered.IsTrue())||Dec6_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months6_),nameof(Person6JanuaryCovered),nameof(Person6FebruaryCovered),nameof(Person6MarchCovered),nameof(Person6AprilCovered),
	nameof(Person6MayCovered),nameof(Person6JuneCovered),nameof(Person6JulyCovered),nameof(Person6AugustCovered),nameof(Person6SeptemberCovered),nameof(Person6OctoberCovered),nameof(Person6NovemberCovered),nameof(Dec6_));//End validation

// Row 7 one-column rule. Example: ticking all twelve months and also the all-12 box still raises
// the message; a full year has to be marked with one column or the other.
ValidateTrue(
Covered_all_12_months7_.IsTrue()&&((Person7JanuaryCovered.IsTrue()||Person7FebruaryCovered.IsTrue()||Person7MarchCovered.IsTrue()||Person7AprilCovered.IsTrue()||Person7MayCovered.IsTrue()||Person7JuneCovered.IsTrue()||Person7JulyCovered.IsTrue()||Person7AugustCovered.IsTrue()||Person7SeptemberCovered.IsTrue()||Person7OctoberCovered.IsTrue()||Person7NovemberCovered.IsTrue())||Dec7_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months7_),nameof(Person7JanuaryCovered),nameof(Person7FebruaryCovered),nameof(Person7MarchCovered),nameof(Person7AprilCovered),
	nameof(Person7MayCovered),nameof(Person7JuneCovered),nameof(Person7JulyCovered),nameof(Person7AugustCovered),nameof(Person7SeptemberCovered),nameof(Person7OctoberCovered),nameof(Person7NovemberCovered),nameof(Dec7_));//End validation

// Row 8 one-column rule, same shape as rows 6 to 16. The nameof list follows the condition's field
// order, with the all-12 box first.
ValidateTrue(
Covered_all_12_months8_.IsTrue()&&((Person8JanuaryCovered.IsTrue()||Person8FebruaryCovered.IsTrue()||Person8MarchCovered.IsTrue()||Person8AprilCovered.IsTrue()||Person8MayCovered.IsTrue()||Person8JuneCovered.IsTrue()||Person8JulyCovered.IsTrue()||Person8AugustCovered.IsTrue()||Person8SeptemberCovered.IsTrue()||Person8OctoberCovered.IsTrue()||Person8NovemberCovered.IsTrue())||Dec8_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months8_),nameof(Person8JanuaryCovered),nameof(Person8FebruaryCovered),nameof(Person8MarchCovered),nameof(Person8AprilCovered),
	nameof(Person8MayCovered),nameof(Person8JuneCovered),nameof(Person8JulyCovered),nameof(Person8AugustCovered),nameof(Person8SeptemberCovered),nameof(Person8OctoberCovered),nameof(Person8NovemberCovered),nameof(Dec8_));//End validation

// Row 9 one-column rule. Example: Person9JanuaryCovered and Person9FebruaryCovered ticked without
// the all-12 box leave the first conjunct false, so nothing is raised.
ValidateTrue(
Covered_all_12_months9_.IsTrue()&&((Person9JanuaryCovered.IsTrue()||Person9FebruaryCovered.IsTrue()||Person9MarchCovered.IsTrue()||Person9AprilCovered.IsTrue()||Person9MayCovered.IsTrue()||Person9JuneCovered.IsTrue()||Person9JulyCovered.IsTrue()||Person9AugustCovered.IsTrue()||Person9SeptemberCovered.IsTrue()||Person9OctoberCovered.IsTrue()||Person9NovemberCovered.IsTrue())||Dec9_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months9_),nameof(Person9JanuaryCovered),nameof(Person9FebruaryCovered),nameof(Person9MarchCovered),nameof(Person9AprilCovered),
	nameof(Person9MayCovered),nameof(Person9JuneCovered),nameof(Person9JulyCovered),nameof(Person9AugustCovered),nameof(Person9SeptemberCovered),nameof(Person9OctoberCovered),nameof(Person9NovemberCovered),nameof(Dec9_));//End validation

// Row 10 one-column rule. It does not check that ticked months form an unbroken run; any mix of
// months passes as long as all-12 is unticked.
ValidateTrue(
Covered_all_12_months10_.IsTrue()&&((Person10JanuaryCovered.IsTrue()||Person10FebruaryCovered.IsTrue()||Person10MarchCovered.IsTrue()||Person10AprilCovered.IsTrue()||Person10MayCovered.IsTrue()||Person10JuneCovered.IsTrue()||Person10JulyCovered.IsTrue()||Person10AugustCovered.IsTrue()||Person10SeptemberCovered.IsTrue()||Person10OctoberCovered.IsTrue()||Person10NovemberCovered.IsTrue())||Dec10_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months10_),nameof(Person10JanuaryCovered),nameof(Person10FebruaryCovered),nameof(Person10MarchCovered),nameof(Person10AprilCovered),
	nameof(Person10MayCovered),nameof(Person10JuneCovered),nameof(Person10JulyCovered),nameof(Person10AugustCovered),nameof(Person10SeptemberCovered),nameof(Person10OctoberCovered),nameof(Person10NovemberCovered),nameof(Dec10_));//End validation

// Row 11 one-column rule. Example: all-12 with Person11NovemberCovered fires through the grouped
// January-to-November term.
ValidateTrue(
Covered_all_12_months11_.IsTrue()&&((Person11JanuaryCovered.IsTrue()||Person11FebruaryCovered.IsTrue()||Person11MarchCovered.IsTrue()||Person11AprilCovered.IsTrue()||Person11MayCovered.IsTrue()||Person11JuneCovered.IsTrue()||Person11JulyCovered.IsTrue()||Person11AugustCovered.IsTrue()||Person11SeptemberCovered.IsTrue()||Person11OctoberCovered.IsTrue()||Person11NovemberCovered.IsTrue())||Dec11_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months11_),nameof(Person11JanuaryCovered),nameof(Person11FebruaryCovered),nameof(Person11MarchCovered),nameof(Person11AprilCovered),
	nameof(Person11MayCovered),nameof(Person11JuneCovered),nameof(Person11JulyCovered),nameof(Person11AugustCovered),nameof(Person11SeptemberCovered),nameof(Person11OctoberCovered),nameof(Person11NovemberCovered),nameof(Dec11_));//End validation

// Row 12 one-column rule, using Person12 month names and Dec12_. An unnamed row with both columns
// ticked fires this rule and also the row 12 name rule further down.
ValidateTrue(
Covered_all_12_months12_.IsTrue()&&((Person12JanuaryCovered.IsTrue()||Person12FebruaryCovered.IsTrue()||Person12MarchCovered.IsTrue()||Person12AprilCovered.IsTrue()||Person12MayCovered.IsTrue()||Person12JuneCovered.IsTrue()||Person12JulyCovered.IsTrue()||Person12AugustCovered.IsTrue()||Person12SeptemberCovered.IsTrue()||Person12OctoberCovered.IsTrue()||Person12NovemberCovered.IsTrue())||Dec12_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months12_),nameof(Person12JanuaryCovered),nameof(Person12FebruaryCovered),nameof(Person12MarchCovered),nameof(Person12AprilCovered),
	nameof(Person12MayCovered),nameof(Person12JuneCovered),nameof(Person12JulyCovered),nameof(Person12AugustCovered),nameof(Person12SeptemberCovered),nameof(Person12OctoberCovered),nameof(Person12NovemberCovered),nameof(Dec12_));//End validation

// Row 13 one-column rule. Example: an all-12 tick with no months passes here, and it also
// satisfies the row 13 coverage-box rule if the row is named.
ValidateTrue(
Covered_all_12_months13_.IsTrue()&&((Person13JanuaryCovered.IsTrue()||Person13FebruaryCovered.IsTrue()||Person13MarchCovered.IsTrue()||Person13AprilCovered.IsTrue()||Person13MayCovered.IsTrue()||Person13JuneCovered.IsTrue()||Person13JulyCovered.IsTrue()||Person13AugustCovered.IsTrue()||Person13SeptemberCovered.IsTrue()||Person13OctoberCovered.IsTrue()||Person13NovemberCovered.IsTrue())||Dec13_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months13_),nameof(Person13JanuaryCovered),nameof(Person13FebruaryCovered),nameof(Person13MarchCovered),nameof(Person13AprilCovered),
	nameof(Person13MayCovered),nameof(Person13JuneCovered),nameof(Person13JulyCovered),nameof(Person13AugustCovered),nameof(Person13SeptemberCovered),nameof(Person13OctoberCovered),nameof(Person13NovemberCovered),nameof(Dec13_));//End validation

// Row 14 one-column rule, same grouping as the other rows. The parentheses around the
// January-to-November OR do not change the result.
ValidateTrue(
Covered_all_12_months14_.IsTrue()&&((Person14JanuaryCovered.IsTrue()||Person14FebruaryCovered.IsTrue()||Person14MarchCovered.IsTrue()||Person14AprilCovered.IsTrue()||Person14MayCovered.IsTrue()||Person14JuneCovered.IsTrue()||Person14JulyCovered.IsTrue()||Person14AugustCovered.IsTrue()||Person14SeptemberCovered.IsTrue()||Person14OctoberCovered.IsTrue()||Person14NovemberCovered.IsTrue())||Dec14_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months14_),nameof(Person14JanuaryCovered),nameof(Person14FebruaryCovered),nameof(Person14MarchCovered),nameof(Person14AprilCovered),
	nameof(Person14MayCovered),nameof(Person14JuneCovered),nameof(Person14JulyCovered),nameof(Person14AugustCovered),nameof(Person14SeptemberCovered),nameof(Person14OctoberCovered),nameof(Person14NovemberCovered),nameof(Dec14_));//End validation

// Row 15 one-column rule. Example: all-12 plus Dec15_ fires, all-12 plus nothing passes.
ValidateTrue(
Covered_all_12_months15_.IsTrue()&&((Person15JanuaryCovered.IsTrue()||Person15FebruaryCovered.IsTrue()||Person15MarchCovered.IsTrue()||Person15AprilCovered.IsTrue()||Person15MayCovered.IsTrue()||Person15JuneCovered.IsTrue()||Person15JulyCovered.IsTrue()||Person15AugustCovered.IsTrue()||Person15SeptemberCovered.IsTrue()||Person15OctoberCovered.IsTrue()||Person15NovemberCovered.IsTrue())||Dec15_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months15_),nameof(Person15JanuaryCovered),nameof(Person15FebruaryCovered),nameof(Person15MarchCovered),nameof(Person15AprilCovered),
	nameof(Person15MayCovered),nameof(Person15JuneCovered),nameof(Person15JulyCovered),nameof(Person15AugustCovered),nameof(Person15SeptemberCovered),nameof(Person15OctoberCovered),nameof(Person15NovemberCovered),nameof(Dec15_));//End validation

// Row 16 one-column rule, the last row using PersonN month names.
ValidateTrue(
Covered_all_12_months16_.IsTrue()&&((Person16JanuaryCovered.IsTrue()||Person16FebruaryCovered.IsTrue()||Person16MarchCovered.IsTrue()||Person16AprilCovered.IsTrue()||Person16MayCovered.IsTrue()||Person16JuneCovered.IsTrue()||Person16JulyCovered.IsTrue()||Person16AugustCovered.IsTrue()||Person16SeptemberCovered.IsTrue()||Person16OctoberCovered.IsTrue()||Person16NovemberCovered.IsTrue())||Dec16_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months16_),nameof(Person16JanuaryCovered),nameof(Person16FebruaryCovered),nameof(Person16MarchCovered),nameof(Person16AprilCovered),
	nameof(Person16MayCovered),nameof(Person16JuneCovered),nameof(Person16JulyCovered),nameof(Person16AugustCovered),nameof(Person16SeptemberCovered),nameof(Person16OctoberCovered),nameof(Person16NovemberCovered),nameof(Dec16_));//End validation

// Row 17 one-column rule, back to the Jan17_ to Dec17_ names. Example: all-12 with Aug17_ fires.
ValidateTrue(
Covered_all_12_months17_.IsTrue()&&((Jan17_.IsTrue()||Feb17_.IsTrue()||Mar17_.IsTrue()||Apr17_.IsTrue()||May17_.IsTrue()||Jun17_.IsTrue()||Jul17_.IsTrue()||Aug17_.IsTrue()||Sep17_.IsTrue()||Oct17_.IsTrue()||Nov17_.IsTrue())||Dec17_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months17_),nameof(Jan17_),nameof(Feb17_),nameof(Mar17_),nameof(Apr17_),
	nameof(May17_),nameof(Jun17_),nameof(Jul17_),nameof(Aug17_),nameof(Sep17_),nameof(Oct17_),nameof(Nov17_),nameof(Dec17_));//End validation

// Row 18 one-column rule, closing this family. It behaves like the row 1 rule, with the row 18
// fields swapped in.
ValidateTrue(
Covered_all_12_months18_.IsTrue()&&((Jan18_.IsTrue()||Feb18_.IsTrue()||Mar18_.IsTrue()||Apr18_.IsTrue()||May18_.IsTrue()||Jun18_.IsTrue()||Jul18_.IsTrue()||Aug18_.IsTrue()||Sep18_.IsTrue()||Oct18_.IsTrue()||Nov18_.IsTrue())||Dec18_.IsTrue()),
	"Only complete one column, either (d) Covered all 12 months or (e) Months of Coverage for each covered individual.",nameof(Covered_all_12_months18_),nameof(Jan18_),nameof(Feb18_),nameof(Mar18_),nameof(Apr18_),
	nameof(May18_),nameof(Jun18_),nameof(Jul18_),nameof(Aug18_),nameof(Sep18_),nameof(Oct18_),nameof(Nov18_),nameof(Dec18_));//End validation

// Row 1 SSN/DOB rule: fires when the row is named and SSN/TIN and DOB are either both empty or
// both filled. The message names just the two id fields. Example: last name with a DOB and no SSN
// passes, while adding an SSN as well raises it. Unlike the filer rule, no SSN value is exempt.
ValidateTrue(
!(Covered_FirstName1_.IsEmpty()&&Covered_MiddleInitial1_.IsEmpty()&&Covered_LastName1_.IsEmpty())&&((Covered_SSN_TIN1_.IsEmpty()&&Covered_DOB1_.IsEmpty())||(!Covered_SSN_TIN1_.IsEmpty()&&!Covered_DOB1_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN1_),nameof(Covered_DOB1_));//End validation

// Row 2 SSN/DOB rule. An unnamed row never fires it, even with both ids filled, because the
// negated all-empty name test is false. Such a row is caught instead by the row 2 name rule, which
// treats a filled SSN or DOB as content.
ValidateTrue(
!(Covered_FirstName2_.IsEmpty()&&Covered_MiddleInitial2_.IsEmpty()&&Covered_LastName2_.IsEmpty())&&((Covered_SSN_TIN2_.IsEmpty()&&Covered_DOB2_.IsEmpty())||(!Covered_SSN_TIN2_.IsEmpty()&&!Covered_DOB2_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN2_),nameof(Covered_DOB2_));//End validation

// Row 3 SSN/DOB rule. Example: a row with just a middle initial counts as named, and both id
// fields are empty, so the both-empty branch is true and the message is raised.
ValidateTrue(
!(Covered_FirstName3_.IsEmpty()&&Covered_MiddleInitial3_.IsEmpty()&&Covered_LastName3_.IsEmpty())&&((Covered_SSN_TIN3_.IsEmpty()&&Covered_DOB3_.IsEmpty())||(!Covered_SSN_TIN3_.IsEmpty()&&!Covered_DOB3_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN3_),nameof(Covered_DOB3_));//End validation

// Row 4 SSN/DOB rule. The two branches are exclusive, so exactly one of SSN/TIN or DOB must be
// filled for a named row to pass.
ValidateTrue(
!(Covered_FirstName4_.IsEmpty()&&Covered_MiddleInitial4_.IsEmpty()&&Covered_LastName4_.IsEmpty())&&((Covered_SSN_TIN4_.IsEmpty()&&Covered_DOB4_.IsEmpty())||(!Covered_SSN_TIN4_.IsEmpty()&&!Covered_DOB4_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN4_),nameof(Covered_DOB4_));//End validation

// Row 5 SSN/DOB rule. Unlike the row 5 coverage rules, this one uses only the Covered_ fields, so
// the Row5 month names do not appear.
ValidateTrue(
!(Covered_FirstName5_.IsEmpty()&&Covered_MiddleInitial5_.IsEmpty()&&Covered_LastName5_.IsEmpty())&&((Covered_SSN_TIN5_.IsEmpty()&&Covered_DOB5_.IsEmpty())||(!Covered_SSN_TIN5_.IsEmpty()&&!Covered_DOB5_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN5_),nameof(Covered_DOB5_));//End validation

// Row 6 SSN/DOB rule. Example: first name with an SSN/TIN alone passes; clearing the SSN leaves
// both empty and the message is raised.
ValidateTrue(
!(Covered_FirstName6_.IsEmpty()&&Covered_MiddleInitial6_.IsEmpty()&&Covered_LastName6_.IsEmpty())&&((Covered_SSN_TIN6_.IsEmpty()&&Covered_DOB6_.IsEmpty())||(!Covered_SSN_TIN6_.IsEmpty()&&!Covered_DOB6_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN6_),nameof(Covered_DOB6_));//End validation

// Row 7 SSN/DOB rule. Any text counts, as judged by IsEmpty; the value's format is not checked
// here.
ValidateTrue(
!(Covered_FirstName7_.IsEmpty()&&Covered_MiddleInitial7_.IsEmpty()&&Covered_LastName7_.IsEmpty())&&((Covered_SSN_TIN7_.IsEmpty()&&Covered_DOB7_.IsEmpty())||(!Covered_SSN_TIN7_.IsEmpty()&&!Covered_DOB7_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN7_),nameof(Covered_DOB7_));//End validation

// Row 8 SSN/DOB rule, same logic as row 1 with the row 8 fields swapped in.
ValidateTrue(
!(Covered_FirstName8_.IsEmpty()&&Covered_MiddleInitial8_.IsEmpty()&&Covered_LastName8_.IsEmpty())&&((Covered_SSN_TIN8_.IsEmpty()&&Covered_DOB8_.IsEmpty())||(!Covered_SSN_TIN8_.IsEmpty()&&!Covered_DOB8_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN8_),nameof(Covered_DOB8_));//End validation

// Row 9 SSN/DOB rule. Example: a named row with both an SSN/TIN and a DOB takes the both-filled
// branch and fires.
ValidateTrue(
!(Covered_FirstName9_.IsEmpty()&&Covered_MiddleInitial9_.IsEmpty()&&Covered_LastName9_.IsEmpty())&&((Covered_SSN_TIN9_.IsEmpty()&&Covered_DOB9_.IsEmpty())||(!Covered_SSN_TIN9_.IsEmpty()&&!Covered_DOB9_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN9_),nameof(Covered_DOB9_));//End validation

// Row 10 SSN/DOB rule. When all three name parts are empty, && short-circuits and the id fields
// are not read.
ValidateTrue(
!(Covered_FirstName10_.IsEmpty()&&Covered_MiddleInitial10_.IsEmpty()&&Covered_LastName10_.IsEmpty())&&((Covered_SSN_TIN10_.IsEmpty()&&Covered_DOB10_.IsEmpty())||(!Covered_SSN_TIN10_.IsEmpty()&&!Covered_DOB10_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN10_),nameof(Covered_DOB10_));//End validation

// Row 11 SSN/DOB rule. It shares its message text with the other seventeen rows, so the attached
// row 11 field names tell the rows apart.
ValidateTrue(
!(Covered_FirstName11_.IsEmpty()&&Covered_MiddleInitial11_.IsEmpty()&&Covered_LastName11_.IsEmpty())&&((Covered_SSN_TIN11_.IsEmpty()&&Covered_DOB11_.IsEmpty())||(!Covered_SSN_TIN11_.IsEmpty()&&!Covered_DOB11_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN11_),nameof(Covered_DOB11_));//End validation

// Row 12 SSN/DOB rule. Example: last name with a DOB alone passes.
ValidateTrue(
!(Covered_FirstName12_.IsEmpty()&&Covered_MiddleInitial12_.IsEmpty()&&Covered_LastName12_.IsEmpty())&&((Covered_SSN_TIN12_.IsEmpty()&&Covered_DOB12_.IsEmpty())||(!Covered_SSN_TIN12_.IsEmpty()&&!Covered_DOB12_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN12_),nameof(Covered_DOB12_));//End validation

// Row 13 SSN/DOB rule, same both-or-neither test as the other rows.
ValidateTrue(
!(Covered_FirstName13_.IsEmpty()&&Covered_MiddleInitial13_.IsEmpty()&&Covered_LastName13_.IsEmpty())&&((Covered_SSN_TIN13_.IsEmpty()&&Covered_DOB13_.IsEmpty())||(!Covered_SSN_TIN13_.IsEmpty()&&!Covered_DOB13_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN13_),nameof(Covered_DOB13_));//End validation

// Row 14 SSN/DOB rule. Coverage boxes play no part here; a named row without ids fires this rule
// whether or not any month is ticked.
ValidateTrue(
!(Covered_FirstName14_.IsEmpty()&&Covered_MiddleInitial14_.IsEmpty()&&Covered_LastName14_.IsEmpty())&&((Covered_SSN_TIN14_.IsEmpty()&&Covered_DOB14_.IsEmpty())||(!Covered_SSN_TIN14_.IsEmpty()&&!Covered_DOB14_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN14_),nameof(Covered_DOB14_));//End validation

// Row 15 SSN/DOB rule, applied to the Covered_SSN_TIN15_ and Covered_DOB15_ pair.
ValidateTrue(
!(Covered_FirstName15_.IsEmpty()&&Covered_MiddleInitial15_.IsEmpty()&&Covered_LastName15_.IsEmpty())&&((Covered_SSN_TIN15_.IsEmpty()&&Covered_DOB15_.IsEmpty())||(!Covered_SSN_TIN15_.IsEmpty()&&!Covered_DOB15_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN15_),nameof(Covered_DOB15_));//End validation

// Row 16 SSN/DOB rule. Example: a middle initial plus an SSN/TIN passes this rule but still fails
// the row 16 name rule below, which wants first and last names.
ValidateTrue(
!(Covered_FirstName16_.IsEmpty()&&Covered_MiddleInitial16_.IsEmpty()&&Covered_LastName16_.IsEmpty())&&((Covered_SSN_TIN16_.IsEmpty()&&Covered_DOB16_.IsEmpty())||(!Covered_SSN_TIN16_.IsEmpty()&&!Covered_DOB16_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN16_),nameof(Covered_DOB16_));//End validation

// Row 17 SSN/DOB rule, the same test on the row 17 fields.
ValidateTrue(
!(Covered_FirstName17_.IsEmpty()&&Covered_MiddleInitial17_.IsEmpty()&&Covered_LastName17_.IsEmpty())&&((Covered_SSN_TIN17_.IsEmpty()&&Covered_DOB17_.IsEmpty())||(!Covered_SSN_TIN17_.IsEmpty()&&!Covered_DOB17_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN17_),nameof(Covered_DOB17_));//End validation

// Row 18 SSN/DOB rule, the last row of this family.
ValidateTrue(
!(Covered_FirstName18_.IsEmpty()&&Covered_MiddleInitial18_.IsEmpty()&&Covered_LastName18_.IsEmpty())&&((Covered_SSN_TIN18_.IsEmpty()&&Covered_DOB18_.IsEmpty())||(!Covered_SSN_TIN18_.IsEmpty()&&!Covered_DOB18_.IsEmpty())),
	"Enter either (b) 'SSN or other TIN' or (c) 'DOB' for each listed covered individual, not both.",nameof(Covered_SSN_TIN18_),nameof(Covered_DOB18_));//End validation

// Row 1 name rule: fires when the row holds any content other than first or last name (all-12, a
// month, SSN/TIN, DOB or middle initial) and first or last name is empty. Example: a first name
// with a DOB but no last name raises it on the two name fields. A row holding only first and last
// name does not fire it.
ValidateTrue(
		(Covered_all_12_months1_.IsTrue()|| Jan1_.IsTrue()||  Feb1_.IsTrue()|| Mar1_.IsTrue()|| Apr1_.IsTrue()|| May1_.IsTrue()|| Jun1_.IsTrue()|| Jul1_.IsTrue()|| Aug1_.IsTrue()|| Sep1_.IsTrue()|| Oct1_.IsTrue()|| Nov1_.IsTrue()|| Dec1_.IsTrue()||  !Covered_SSN_TIN1_.IsEmpty()||  !Covered_DOB1_.IsEmpty()||  !Covered_MiddleInitial1_.IsEmpty())
		&&(Covered_FirstName1_.IsEmpty()||Covered_LastName1_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName1_),nameof(Covered_LastName1_));

// Row 2 name rule. Example: first and last name with nothing else leave the content group false,
// so this rule passes, while the row 2 coverage-box and SSN/DOB rules both fire.
ValidateTrue(
		(Covered_all_12_months2_.IsTrue()|| Jan2_.IsTrue()||  Feb2_.IsTrue()|| Mar2_.IsTrue()|| Apr2_.IsTrue()|| May2_.IsTrue()|| Jun2_.IsTrue()|| Jul2_.IsTrue()|| Aug2_.IsTrue()|| Sep2_.IsTrue()|| Oct2_.IsTrue()|| Nov2_.IsTrue()|| Dec2_.IsTrue()||  !Covered_SSN_TIN2_.IsEmpty()||  !Covered_DOB2_.IsEmpty()||  !Covered_MiddleInitial2_.IsEmpty())
		&&(Covered_FirstName2_.IsEmpty()||Covered_LastName2_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName2_),nameof(Covered_LastName2_));

// Row 3 name rule. Trace a row with only a middle initial: it is content here and first name is
// empty, so this fires. The row 3 coverage-box rule fires too (named, no box), and so does the
// SSN/DOB rule (named, both ids empty). That gives three messages in all.
ValidateTrue(
		(Covered_all_12_months3_.IsTrue()|| Jan3_.IsTrue()||  Feb3_.IsTrue()|| Mar3_.IsTrue()|| Apr3_.IsTrue()|| May3_.IsTrue()|| Jun3_.IsTrue()|| Jul3_.IsTrue()|| Aug3_.IsTrue()|| Sep3_.IsTrue()|| Oct3_.IsTrue()|| Nov3_.IsTrue()|| Dec3_.IsTrue()||  !Covered_SSN_TIN3_.IsEmpty()||  !Covered_DOB3_.IsEmpty()||  !Covered_MiddleInitial3_.IsEmpty())
		&&(Covered_FirstName3_.IsEmpty()||Covered_LastName3_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName3_),nameof(Covered_LastName3_));

// Row 4 name rule. A fully blank row 4 makes every test in all four row rules false, so an empty
// row raises nothing.
ValidateTrue(
		(Covered_all_12_months4_.IsTrue()|| Jan4_.IsTrue()||  Feb4_.IsTrue()|| Mar4_.IsTrue()|| Apr4_.IsTrue()|| May4_.IsTrue()|| Jun4_.IsTrue()|| Jul4_.IsTrue()|| Aug4_.IsTrue()|| Sep4_.IsTrue()|| Oct4_.IsTrue()|| Nov4_.IsTrue()|| Dec4_.IsTrue()||  !Covered_SSN_TIN4_.IsEmpty()||  !Covered_DOB4_.IsEmpty()||  !Covered_MiddleInitial4_.IsEmpty())
		&&(Covered_FirstName4_.IsEmpty()||Covered_LastName4_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName4_),nameof(Covered_LastName4_));

// Row 5 name rule, using the mixed row 5 month names (Row5MayCovered to Row5NovemberCovered).
// Example: Row5JuneCovered ticked with no names fires.
ValidateTrue(
		(Covered_all_12_months5_.IsTrue()|| Jan5_.IsTrue()||  Feb5_.IsTrue()|| Mar5_.IsTrue()|| Apr5_.IsTrue()|| Row5MayCovered.IsTrue()|| Row5JuneCovered.IsTrue()|| Row5JulyCovered.IsTrue()|| Row5AugustCovered.IsTrue()|| Row5SeptemberCovered.IsTrue()|| Row5OctoberCovered.IsTrue()|| Row5NovemberCovered.IsTrue()|| Dec5_.IsTrue()||  !Covered_SSN_TIN5_.IsEmpty()||  !Covered_DOB5_.IsEmpty()||  !Covered_MiddleInitial5_.IsEmpty())
		&&(Covered_FirstName5_.IsEmpty()||Covered_LastName5_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName5_),nameof(Covered_LastName5_));

// Row 6 name rule, over the Person6 month names and Dec6_. Example: an SSN/TIN with only a last
// name fires, because the first name is empty.
ValidateTrue(
		(Covered_all_12_months6_.IsTrue()|| Person6JanuaryCovered.IsTrue()||  Person6FebruaryCovered.IsTrue()|| Person6MarchCovered.IsTrue()|| Person6AprilCovered.IsTrue()|| Person6MayCovered.IsTrue()|| Person6JuneCovered.IsTrue()|| Person6JulyCovered.IsTrue()|| Person6AugustCovered.IsTrue()|| Person6SeptemberCovered.IsTrue()|| Person6OctoberCovered.IsTrue()|| Person6NovemberCovered.IsTrue()|| Dec6_.IsTrue()||  !Covered_SSN_TIN6_.IsEmpty()||  !Covered_DOB6_.IsEmpty()||  !Covered_MiddleInitial6_.IsEmpty())
		&&(Covered_FirstName6_.IsEmpty()||Covered_LastName6_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName6_),nameof(Covered_LastName6_));

// Row 7 name rule. A last name alone with no other content passes here, but the row 7 coverage-box
// rule fires for it.
ValidateTrue(
		(Covered_all_12_months7_.IsTrue()|| Person7JanuaryCovered.IsTrue()||  Person7FebruaryCovered.IsTrue()|| Person7MarchCovered.IsTrue()|| Person7AprilCovered.IsTrue()|| Person7MayCovered.IsTrue()|| Person7JuneCovered.IsTrue()|| Person7JulyCovered.IsTrue()|| Person7AugustCovered.IsTrue()|| Person7SeptemberCovered.IsTrue()|| Person7OctoberCovered.IsTrue()|| Person7NovemberCovered.IsTrue()|| Dec7_.IsTrue()||  !Covered_SSN_TIN7_.IsEmpty()||  !Covered_DOB7_.IsEmpty()||  !Covered_MiddleInitial7_.IsEmpty())
		&&(Covered_FirstName7_.IsEmpty()||Covered_LastName7_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName7_),nameof(Covered_LastName7_));

// Row 8 name rule. The message names just the first and last name fields, although the condition
// also reads the boxes, ids and middle initial.
ValidateTrue(
		(Covered_all_12_months8_.IsTrue()|| Person8JanuaryCovered.IsTrue()||  Person8FebruaryCovered.IsTrue()|| Person8MarchCovered.IsTrue()|| Person8AprilCovered.IsTrue()|| Person8MayCovered.IsTrue()|| Person8JuneCovered.IsTrue()|| Person8JulyCovered.IsTrue()|| Person8AugustCovered.IsTrue()|| Person8SeptemberCovered.IsTrue()|| Person8OctoberCovered.IsTrue()|| Person8NovemberCovered.IsTrue()|| Dec8_.IsTrue()||  !Covered_SSN_TIN8_.IsEmpty()||  !Covered_DOB8_.IsEmpty()||  !Covered_MiddleInitial8_.IsEmpty())
		&&(Covered_FirstName8_.IsEmpty()||Covered_LastName8_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName8_),nameof(Covered_LastName8_));

// Row 9 name rule. Example: Person9MayCovered ticked with full first and last name passes;
// clearing the last name fires it.
ValidateTrue(
		(Covered_all_12_months9_.IsTrue()|| Person9JanuaryCovered.IsTrue()||  Person9FebruaryCovered.IsTrue()|| Person9MarchCovered.IsTrue()|| Person9AprilCovered.IsTrue()|| Person9MayCovered.IsTrue()|| Person9JuneCovered.IsTrue()|| Person9JulyCovered.IsTrue()|| Person9AugustCovered.IsTrue()|| Person9SeptemberCovered.IsTrue()|| Person9OctoberCovered.IsTrue()|| Person9NovemberCovered.IsTrue()|| Dec9_.IsTrue()||  !Covered_SSN_TIN9_.IsEmpty()||  !Covered_DOB9_.IsEmpty()||  !Covered_MiddleInitial9_.IsEmpty())
		&&(Covered_FirstName9_.IsEmpty()||Covered_LastName9_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName9_),nameof(Covered_LastName9_));

// Row 10 name rule, same content-then-names test as the other rows.
ValidateTrue(
		(Covered_all_12_months10_.IsTrue()|| Person10JanuaryCovered.IsTrue()||  Person10FebruaryCovered.IsTrue()|| Person10MarchCovered.IsTrue()|| Person10AprilCovered.IsTrue()|| Person10MayCovered.IsTrue()|| Person10JuneCovered.IsTrue()|| Person10JulyCovered.IsTrue()|| Person10AugustCovered.IsTrue()|| Person10SeptemberCovered.IsTrue()|| Person10OctoberCovered.IsTrue()|| Person10NovemberCovered.IsTrue()|| Dec10_.IsTrue()||  !Covered_SSN_TIN10_.IsEmpty()||  !Covered_DOB10_.IsEmpty()||  !Covered_MiddleInitial10_.IsEmpty())
		&&(Covered_FirstName10_.IsEmpty()||Covered_LastName10_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName10_),nameof(Covered_LastName10_));

// Row 11 name rule. A DOB entered on an otherwise empty row fires this, even though the SSN/DOB
// rule stays quiet for the unnamed row.
ValidateTrue(
		(Covered_all_12_months11_.IsTrue()|| Person11JanuaryCovered.IsTrue()||  Person11FebruaryCovered.IsTrue()|| Person11MarchCovered.IsTrue()|| Person11AprilCovered.IsTrue()|| Person11MayCovered.IsTrue()|| Person11JuneCovered.IsTrue()|| Person11JulyCovered.IsTrue()|| Person11AugustCovered.IsTrue()|| Person11SeptemberCovered.IsTrue()|| Person11OctoberCovered.IsTrue()|| Person11NovemberCovered.IsTrue()|| Dec11_.IsTrue()||  !Covered_SSN_TIN11_.IsEmpty()||  !Covered_DOB11_.IsEmpty()||  !Covered_MiddleInitial11_.IsEmpty())
		&&(Covered_FirstName11_.IsEmpty()||Covered_LastName11_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName11_),nameof(Covered_LastName11_));

// Row 12 name rule. Example: all-12 ticked with no names fires, while the row 12 coverage-box rule
// does not, since the row is unnamed.
ValidateTrue(
		(Covered_all_12_months12_.IsTrue()|| Person12JanuaryCovered.IsTrue()||  Person12FebruaryCovered.IsTrue()|| Person12MarchCovered.IsTrue()|| Person12AprilCovered.IsTrue()|| Person12MayCovered.IsTrue()|| Person12JuneCovered.IsTrue()|| Person12JulyCovered.IsTrue()|| Person12AugustCovered.IsTrue()|| Person12SeptemberCovered.IsTrue()|| Person12OctoberCovered.IsTrue()|| Person12NovemberCovered.IsTrue()|| Dec12_.IsTrue()||  !Covered_SSN_TIN12_.IsEmpty()||  !Covered_DOB12_.IsEmpty()||  !Covered_MiddleInitial12_.IsEmpty())
		&&(Covered_FirstName12_.IsEmpty()||Covered_LastName12_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName12_),nameof(Covered_LastName12_));

// Row 13 name rule, applied to the Person13 month names and Dec13_.
ValidateTrue(
		(Covered_all_12_months13_.IsTrue()|| Person13JanuaryCovered.IsTrue()||  Person13FebruaryCovered.IsTrue()|| Person13MarchCovered.IsTrue()|| Person13AprilCovered.IsTrue()|| Person13MayCovered.IsTrue()|| Person13JuneCovered.IsTrue()|| Person13JulyCovered.IsTrue()|| Person13AugustCovered.IsTrue()|| Person13SeptemberCovered.IsTrue()|| Person13OctoberCovered.IsTrue()|| Person13NovemberCovered.IsTrue()|| Dec13_.IsTrue()||  !Covered_SSN_TIN13_.IsEmpty()||  !Covered_DOB13_.IsEmpty()||  !Covered_MiddleInitial13_.IsEmpty())
		&&(Covered_FirstName13_.IsEmpty()||Covered_LastName13_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName13_),nameof(Covered_LastName13_));

// Row 14 name rule. Both names must be non-empty once any content is present; the middle initial
// never substitutes for either.
ValidateTrue(
		(Covered_all_12_months14_.IsTrue()|| Person14JanuaryCovered.IsTrue()||  Person14FebruaryCovered.IsTrue()|| Person14MarchCovered.IsTrue()|| Person14AprilCovered.IsTrue()|| Person14MayCovered.IsTrue()|| Person14JuneCovered.IsTrue()|| Person14JulyCovered.IsTrue()|| Person14AugustCovered.IsTrue()|| Person14SeptemberCovered.IsTrue()|| Person14OctoberCovered.IsTrue()|| Person14NovemberCovered.IsTrue()|| Dec14_.IsTrue()||  !Covered_SSN_TIN14_.IsEmpty()||  !Covered_DOB14_.IsEmpty()||  !Covered_MiddleInitial14_.IsEmpty())
		&&(Covered_FirstName14_.IsEmpty()||Covered_LastName14_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName14_),nameof(Covered_LastName14_));

// Row 15 name rule. Example: Dec15_ ticked with first name "A" and an empty last name fires.
ValidateTrue(
		(Covered_all_12_months15_.IsTrue()|| Person15JanuaryCovered.IsTrue()||  Person15FebruaryCovered.IsTrue()|| Person15MarchCovered.IsTrue()|| Person15AprilCovered.IsTrue()|| Person15MayCovered.IsTrue()|| Person15JuneCovered.IsTrue()|| Person15JulyCovered.IsTrue()|| Person15AugustCovered.IsTrue()|| Person15SeptemberCovered.IsTrue()|| Person15OctoberCovered.IsTrue()|| Person15NovemberCovered.IsTrue()|| Dec15_.IsTrue()||  !Covered_SSN_TIN15_.IsEmpty()||  !Covered_DOB15_.IsEmpty()||  !Covered_MiddleInitial15_.IsEmpty())
		&&(Covered_FirstName15_.IsEmpty()||Covered_LastName15_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName15_),nameof(Covered_LastName15_));

// Row 16 name rule, the last row using the PersonN month names.
ValidateTrue(
		(Covered_all_12_months16_.IsTrue()|| Person16JanuaryCovered.IsTrue()||  Person16FebruaryCovered.IsTrue()|| Person16MarchCovered.IsTrue()|| Person16AprilCovered.IsTrue()|| Person16MayCovered.IsTrue()|| Person16JuneCovered.IsTrue()|| Person16JulyCovered.IsTrue()|| Person16AugustCovered.IsTrue()|| Person16SeptemberCovered.IsTrue()|| Person16OctoberCovered.IsTrue()|| Person16NovemberCovered.IsTrue()|| Dec16_.IsTrue()||  !Covered_SSN_TIN16_.IsEmpty()||  !Covered_DOB16_.IsEmpty()||  !Covered_MiddleInitial16_.IsEmpty())
		&&(Covered_FirstName16_.IsEmpty()||Covered_LastName16_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName16_),nameof(Covered_LastName16_));

// Row 17 name rule, using Jan17_ to Dec17_. An SSN/TIN alone on the row fires it.
ValidateTrue(
		(Covered_all_12_months17_.IsTrue()|| Jan17_.IsTrue()||  Feb17_.IsTrue()|| Mar17_.IsTrue()|| Apr17_.IsTrue()|| May17_.IsTrue()|| Jun17_.IsTrue()|| Jul17_.IsTrue()|| Aug17_.IsTrue()|| Sep17_.IsTrue()|| Oct17_.IsTrue()|| Nov17_.IsTrue()|| Dec17_.IsTrue()||  !Covered_SSN_TIN17_.IsEmpty()||  !Covered_DOB17_.IsEmpty()||  !Covered_MiddleInitial17_.IsEmpty())
		&&(Covered_FirstName17_.IsEmpty()||Covered_LastName17_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName17_),nameof(Covered_LastName17_));

// Row 18 name rule, the final check in FormValidation. It behaves like the row 1 rule, with the
// row 18 fields swapped in.
ValidateTrue(
		(Covered_all_12_months18_.IsTrue()|| Jan18_.IsTrue()||  Feb18_.IsTrue()|| Mar18_.IsTrue()|| Apr18_.IsTrue()|| May18_.IsTrue()|| Jun18_.IsTrue()|| Jul18_.IsTrue()|| Aug18_.IsTrue()|| Sep18_.IsTrue()|| Oct18_.IsTrue()|| Nov18_.IsTrue()|| Dec18_.IsTrue()||  !Covered_SSN_TIN18_.IsEmpty()||  !Covered_DOB18_.IsEmpty()||  !Covered_MiddleInitial18_.IsEmpty())
		&&(Covered_FirstName18_.IsEmpty()||Covered_LastName18_.IsEmpty())
		,"First and Last Names are required for Covered Individuals.",nameof(Covered_FirstName18_),nameof(Covered_LastName18_));

}}}
