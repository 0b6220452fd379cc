using FireFormCode;
using FireFormInterfaces;
using FireFormInterfaces.Forms2022;
using System;
using System.Collections.Generic;
using FireFormValidations;

namespace FireFormData.Forms2022
{
    public partial class _1095_B : I_1095_B, IId, IFormValidation, IFireFormPayer, IFireFormRecipient
    {
        // Line 1.

        public string Covered_FirstName1_
        {
            // The getter runs Truncate(40) again on the stored value, and the setter ran it before
            // storing, so the limit is applied on both sides. The null-conditional operator lets a
            // null name pass through as null without calling Truncate. This get/set pair is
            // repeated for every name part of all eighteen slots, so a change to the limit has to
            // be made in each copy.
            get => _Covered_FirstName1_?.Truncate(40);
            // Storing the result of Truncate rather than the raw input means the backing field
            // keeps only what Truncate returned for a limit of 40. Assigning null stores null.
            set => _Covered_FirstName1_ = value?.Truncate(40);
        }

        /// <summary>
        /// The middle initial uses the same limit of 40 as the first and last names, not a
        /// one-character limit. Any shorter rule for an initial is not enforced in this property.
        /// </summary>
        public string Covered_MiddleInitial1_
        {
            // As with the first name, a null middle initial stays null, because ?. skips the
            // Truncate call.
            get => _Covered_MiddleInitial1_?.Truncate(40);
            set => _Covered_MiddleInitial1_ = value?.Truncate(40);
        }

        /// <summary>
        /// The last name follows the same truncate-on-read-and-write pattern with a limit of 40.
        /// </summary>
        public string Covered_LastName1_
        {
            get => _Covered_LastName1_?.Truncate(40);
            set => _Covered_LastName1_ = value?.Truncate(40);
        }

        /// <summary>
        /// The tax number of each slot uses a limit of 11 instead of 40. Only its length is
        /// affected here; no digit or format check happens in this property.
        /// </summary>
        public string Covered_SSN_TIN1_
        {
            // A null tax number reads back as null, and a non-null one is passed through
            // Truncate(11) both when stored and when read.
            get => _Covered_SSN_TIN1_?.Truncate(11);
            set => _Covered_SSN_TIN1_ = value?.Truncate(11);
        }

        /// <summary>
        /// The birth date is a nullable DateTime. When it has a value, ToFieldData turns it into an
        /// MM/dd/yyyy string; when it is null, the emitted value is null.
        /// </summary>
        public DateTime? Covered_DOB1_ { get; set; }
        /// <summary>
        /// The all-twelve-months flag is stored independently of the monthly flags below it.
        /// Nothing in this class sets or clears the monthly flags when this one changes, or the
        /// other way round.
        /// </summary>
        public bool? Covered_all_12_months1_ { get; set; }
        /// <summary>
        /// Each monthly flag is a nullable bool, so three states exist: true, false and null (never
        /// set). ToFieldData emits null for an unset flag rather than false.
        /// </summary>
        public bool? Jan1_ { get; set; }
        public bool? Feb1_ { get; set; }
        public bool? Mar1_ { get; set; }
        public bool? Apr1_ { get; set; }
        public bool? May1_ { get; set; }
        public bool? Jun1_ { get; set; }
        public bool? Jul1_ { get; set; }
        public bool? Aug1_ { get; set; }
        public bool? Sep1_ { get; set; }
        public bool? Oct1_ { get; set; }
        public bool? Nov1_ { get; set; }
        /// <summary>
        /// The December flag closes the twelve monthly flags of slot 1. Each of the eighteen slots
        /// ends in a property of the form DecN_.
        /// </summary>
        public bool? Dec1_ { get; set; }

        // Line 2.

        public string Covered_FirstName2_
        {
            // Slot 2 repeats slot 1's layout: truncated name parts and tax number backed by the
            // private fields declared further down.
            get => _Covered_FirstName2_?.Truncate(40);
            set => _Covered_FirstName2_ = value?.Truncate(40);
        }

        /// <summary>
        /// Because every slot has its own backing field, setting the slot 2 middle initial leaves
        /// slot 1 untouched; slots share no state.
        /// </summary>
        public string Covered_MiddleInitial2_
        {
            get => _Covered_MiddleInitial2_?.Truncate(40);
            set => _Covered_MiddleInitial2_ = value?.Truncate(40);
        }

        public string Covered_LastName2_
        {
            get => _Covered_LastName2_?.Truncate(40);
            set => _Covered_LastName2_ = value?.Truncate(40);
        }

        /// <summary>
        /// The slot 2 tax number uses the same limit of 11 as slot 1.
        /// </summary>
        public string Covered_SSN_TIN2_
        {
            get => _Covered_SSN_TIN2_?.Truncate(11);
            set => _Covered_SSN_TIN2_ = value?.Truncate(11);
        }

        /// <summary>
        /// Birth date and coverage flags for slot 2 are plain auto-properties with no truncation or
        /// checks.
        /// </summary>
        public DateTime? Covered_DOB2_ { get; set; }
        public bool? Covered_all_12_months2_ { get; set; }
        public bool? Jan2_ { get; set; }
        public bool? Feb2_ { get; set; }
        public bool? Mar2_ { get; set; }
        public bool? Apr2_ { get; set; }
        public bool? May2_ { get; set; }
        public bool? Jun2_ { get; set; }
        public bool? Jul2_ { get; set; }
        public bool? Aug2_ { get; set; }
        public bool? Sep2_ { get; set; }
        public bool? Oct2_ { get; set; }
        public bool? Nov2_ { get; set; }
        public bool? Dec2_ { get; set; }

        // Line 3.

        public string Covered_FirstName3_
        {
            // Slot 3 follows the same pattern. Only the number suffix of the property and backing
            // field changes, and that suffix is what ties the property to its field.
            get => _Covered_FirstName3_?.Truncate(40);
            set => _Covered_FirstName3_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial3_
        {
            get => _Covered_MiddleInitial3_?.Truncate(40);
            set => _Covered_MiddleInitial3_ = value?.Truncate(40);
        }

        public string Covered_LastName3_
        {
            get => _Covered_LastName3_?.Truncate(40);
            set => _Covered_LastName3_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN3_
        {
            get => _Covered_SSN_TIN3_?.Truncate(11);
            set => _Covered_SSN_TIN3_ = value?.Truncate(11);
        }

        /// <summary>
        /// Slot 3's date and monthly flags use the short JanN_ to DecN_ naming, which slots 1 to 4,
        /// part of 5, and 17 and 18 share.
        /// </summary>
        public DateTime? Covered_DOB3_ { get; set; }
        public bool? Covered_all_12_months3_ { get; set; }
        public bool? Jan3_ { get; set; }
        public bool? Feb3_ { get; set; }
        public bool? Mar3_ { get; set; }
        public bool? Apr3_ { get; set; }
        public bool? May3_ { get; set; }
        public bool? Jun3_ { get; set; }
        public bool? Jul3_ { get; set; }
        public bool? Aug3_ { get; set; }
        public bool? Sep3_ { get; set; }
        public bool? Oct3_ { get; set; }
        public bool? Nov3_ { get; set; }
        public bool? Dec3_ { get; set; }

        // Line 4.

        public string Covered_FirstName4_
        {
            // Slot 4 uses the same truncated name and tax-number pattern.
            get => _Covered_FirstName4_?.Truncate(40);
            set => _Covered_FirstName4_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial4_
        {
            get => _Covered_MiddleInitial4_?.Truncate(40);
            set => _Covered_MiddleInitial4_ = value?.Truncate(40);
        }

        public string Covered_LastName4_
        {
            get => _Covered_LastName4_?.Truncate(40);
            set => _Covered_LastName4_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN4_
        {
            get => _Covered_SSN_TIN4_?.Truncate(11);
            set => _Covered_SSN_TIN4_ = value?.Truncate(11);
        }

        /// <summary>
        /// Slot 4 still uses the short month names for all twelve flags.
        /// </summary>
        public DateTime? Covered_DOB4_ { get; set; }
        public bool? Covered_all_12_months4_ { get; set; }
        public bool? Jan4_ { get; set; }
        public bool? Feb4_ { get; set; }
        public bool? Mar4_ { get; set; }
        public bool? Apr4_ { get; set; }
        public bool? May4_ { get; set; }
        public bool? Jun4_ { get; set; }
        public bool? Jul4_ { get; set; }
        public bool? Aug4_ { get; set; }
        public bool? Sep4_ { get; set; }
        public bool? Oct4_ { get; set; }
        public bool? Nov4_ { get; set; }
        public bool? Dec4_ { get; set; }

        // Line 5

        public string Covered_FirstName5_
        {
            // Slot 5's name and tax-number properties follow the common pattern. Its monthly flags
            // below switch naming partway through the year.
            get => _Covered_FirstName5_?.Truncate(40);
            set => _Covered_FirstName5_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial5_
        {
            get => _Covered_MiddleInitial5_?.Truncate(40);
            set => _Covered_MiddleInitial5_ = value?.Truncate(40);
        }

        public string Covered_LastName5_
        {
            get => _Covered_LastName5_?.Truncate(40);
            set => _Covered_LastName5_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN5_
        {
            get => _Covered_SSN_TIN5_?.Truncate(11);
            set => _Covered_SSN_TIN5_ = value?.Truncate(11);
        }

        /// <summary>
        /// The slot 5 birth date is emitted in MM/dd/yyyy form like every other DateTime property.
        /// </summary>
        public DateTime? Covered_DOB5_ { get; set; }
        public bool? Covered_all_12_months5_ { get; set; }
        /// <summary>
        /// January to April of slot 5 keep the short JanN_ form.
        /// </summary>
        public bool? Jan5_ { get; set; }
        public bool? Feb5_ { get; set; }
        public bool? Mar5_ { get; set; }
        public bool? Apr5_ { get; set; }

        /// <summary>
        /// From May to November, slot 5's flags are named Row5…Covered, and December returns to
        /// Dec5_. ToFieldData uses these names as they stand, so the emitted field names for this
        /// slot differ in form from other slots. Renaming any of them changes the emitted name.
        /// </summary>
        public bool? Row5MayCovered { get; set; }
        public bool? Row5JuneCovered { get; set; }
        public bool? Row5JulyCovered { get; set; }
        public bool? Row5AugustCovered { get; set; }
        public bool? Row5SeptemberCovered { get; set; }
        public bool? Row5OctoberCovered { get; set; }
        public bool? Row5NovemberCovered { get; set; }
        /// <summary>
        /// The slot 5 December flag keeps the short form even though May to November do not.
        /// </summary>
        public bool? Dec5_ { get; set; }

        // Line 6

        public string Covered_FirstName6_
        {
            // Slot 6 keeps the usual truncated name and tax-number pattern.
            get => _Covered_FirstName6_?.Truncate(40);
            set => _Covered_FirstName6_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial6_
        {
            get => _Covered_MiddleInitial6_?.Truncate(40);
            set => _Covered_MiddleInitial6_ = value?.Truncate(40);
        }

        public string Covered_LastName6_
        {
            get => _Covered_LastName6_?.Truncate(40);
            set => _Covered_LastName6_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN6_
        {
            get => _Covered_SSN_TIN6_?.Truncate(11);
            set => _Covered_SSN_TIN6_ = value?.Truncate(11);
        }

        /// <summary>
        /// Slot 6 date and all-year flag are unchanged in form from earlier slots.
        /// </summary>
        public DateTime? Covered_DOB6_ { get; set; }
        public bool? Covered_all_12_months6_ { get; set; }

        /// <summary>
        /// Slots 6 to 16 name their January to November flags PersonN…Covered, while December stays
        /// DecN_. The emitted field names follow exactly, so code that looks up these fields by
        /// name must use this spelling.
        /// </summary>
        public bool? Person6JanuaryCovered { get; set; }
        public bool? Person6FebruaryCovered { get; set; }
        public bool? Person6MarchCovered { get; set; }
        public bool? Person6AprilCovered { get; set; }
        public bool? Person6MayCovered { get; set; }
        public bool? Person6JuneCovered { get; set; }
        public bool? Person6JulyCovered { get; set; }
        public bool? Person6AugustCovered { get; set; }
        public bool? Person6SeptemberCovered { get; set; }
        public bool? Person6OctoberCovered { get; set; }
        public bool? Person6NovemberCovered { get; set; }
        /// <summary>
        /// December for slot 6 uses the short form, as in every slot.
        /// </summary>
        public bool? Dec6_ { get; set; }

        // Line 7.

        public string Covered_FirstName7_
        {
            // Slot 7 repeats the pattern, with backing fields suffixed 7.
            get => _Covered_FirstName7_?.Truncate(40);
            set => _Covered_FirstName7_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial7_
        {
            get => _Covered_MiddleInitial7_?.Truncate(40);
            set => _Covered_MiddleInitial7_ = value?.Truncate(40);
        }

        public string Covered_LastName7_
        {
            get => _Covered_LastName7_?.Truncate(40);
            set => _Covered_LastName7_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN7_
        {
            get => _Covered_SSN_TIN7_?.Truncate(11);
            set => _Covered_SSN_TIN7_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB7_ { get; set; }
        public bool? Covered_all_12_months7_ { get; set; }

        /// <summary>
        /// Slot 7 uses the PersonN…Covered naming for January to November.
        /// </summary>
        public bool? Person7JanuaryCovered { get; set; }
        public bool? Person7FebruaryCovered { get; set; }
        public bool? Person7MarchCovered { get; set; }
        public bool? Person7AprilCovered { get; set; }
        public bool? Person7MayCovered { get; set; }
        public bool? Person7JuneCovered { get; set; }
        public bool? Person7JulyCovered { get; set; }
        public bool? Person7AugustCovered { get; set; }
        public bool? Person7SeptemberCovered { get; set; }
        public bool? Person7OctoberCovered { get; set; }
        public bool? Person7NovemberCovered { get; set; }
        public bool? Dec7_ { get; set; }


        // Line 8.

        public string Covered_FirstName8_
        {
            // Slot 8 repeats the pattern, with backing fields suffixed 8.
            get => _Covered_FirstName8_?.Truncate(40);
            set => _Covered_FirstName8_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial8_
        {
            get => _Covered_MiddleInitial8_?.Truncate(40);
            set => _Covered_MiddleInitial8_ = value?.Truncate(40);
        }

        public string Covered_LastName8_
        {
            get => _Covered_LastName8_?.Truncate(40);
            set => _Covered_LastName8_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN8_
        {
            get => _Covered_SSN_TIN8_?.Truncate(11);
            set => _Covered_SSN_TIN8_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB8_ { get; set; }
        public bool? Covered_all_12_months8_ { get; set; }
        /// <summary>
        /// Slot 8 monthly flags follow the PersonN…Covered naming, with no blank line before them;
        /// this has no effect on behaviour.
        /// </summary>
        public bool? Person8JanuaryCovered { get; set; }
        public bool? Person8FebruaryCovered { get; set; }
        public bool? Person8MarchCovered { get; set; }
        public bool? Person8AprilCovered { get; set; }
        public bool? Person8MayCovered { get; set; }
        public bool? Person8JuneCovered { get; set; }
        public bool? Person8JulyCovered { get; set; }
        public bool? Person8AugustCovered { get; set; }
        public bool? Person8SeptemberCovered { get; set; }
        public bool? Person8OctoberCovered { get; set; }
        public bool? Person8NovemberCovered { get; set; }
        public bool? Dec8_ { get; set; }

        // Line 9.

        public string Covered_FirstName9_
        {
            // Slot 9 repeats the pattern.
            get => _Covered_FirstName9_?.Truncate(40);
            set => _Covered_FirstName9_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial9_
        {
            get => _Covered_MiddleInitial9_?.Truncate(40);
            set => _Covered_MiddleInitial9_ = value?.Truncate(40);
        }

        public string Covered_LastName9_
        {
            get => _Covered_LastName9_?.Truncate(40);
            set => _Covered_LastName9_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN9_
        {
            get => _Covered_SSN_TIN9_?.Truncate(11);
            set => _Covered_SSN_TIN9_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB9_ { get; set; }
        public bool? Covered_all_12_months9_ { get; set; }
        /// <summary>
        /// Slot 9 monthly flags use the PersonN…Covered naming.
        /// </summary>
        public bool? Person9JanuaryCovered { get; set; }
        public bool? Person9FebruaryCovered { get; set; }
        public bool? Person9MarchCovered { get; set; }
        public bool? Person9AprilCovered { get; set; }
        public bool? Person9MayCovered { get; set; }
        public bool? Person9JuneCovered { get; set; }
        public bool? Person9JulyCovered { get; set; }
        public bool? Person9AugustCovered { get; set; }
        public bool? Person9SeptemberCovered { get; set; }
        public bool? Person9OctoberCovered { get; set; }
        public bool? Person9NovemberCovered { get; set; }
        public bool? Dec9_ { get; set; }

        // Line 10.

        public string Covered_FirstName10_
        {
            // Slot 10 repeats the pattern.
            get => _Covered_FirstName10_?.Truncate(40);
            set => _Covered_FirstName10_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial10_
        {
            get => _Covered_MiddleInitial10_?.Truncate(40);
            set => _Covered_MiddleInitial10_ = value?.Truncate(40);
        }

        public string Covered_LastName10_
        {
            get => _Covered_LastName10_?.Truncate(40);
            set => _Covered_LastName10_ = value?.Truncate(40);
        }


        /// <summary>
        /// Slot 10's tax number keeps the 11-character limit.
        /// </summary>
        public string Covered_SSN_TIN10_
        {
            get => _Covered_SSN_TIN10_?.Truncate(11);
            set => _Covered_SSN_TIN10_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB10_ { get; set; }
        public bool? Covered_all_12_months10_ { get; set; }
        /// <summary>
        /// Slot 10 monthly flags use the PersonN…Covered naming.
        /// </summary>
        public bool? Person10JanuaryCovered { get; set; }
        public bool? Person10FebruaryCovered { get; set; }
        public bool? Person10MarchCovered { get; set; }
        public bool? Person10AprilCovered { get; set; }
        public bool? Person10MayCovered { get; set; }
        public bool? Person10JuneCovered { get; set; }
        public bool? Person10JulyCovered { get; set; }
        public bool? Person10AugustCovered { get; set; }
        public bool? Person10SeptemberCovered { get; set; }
        public bool? Person10OctoberCovered { get; set; }
        public bool? Person10NovemberCovered { get; set; }
        public bool? Dec10_ { get; set; }

        // Line 11.

        public string Covered_FirstName11_
        {
            // Slot 11 repeats the pattern.
            get => _Covered_FirstName11_?.Truncate(40);
            set => _Covered_FirstName11_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial11_
        {
            get => _Covered_MiddleInitial11_?.Truncate(40);
            set => _Covered_MiddleInitial11_ = value?.Truncate(40);
        }

        public string Covered_LastName11_
        {
            get => _Covered_LastName11_?.Truncate(40);
            set => _Covered_LastName11_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN11_
        {
            get => _Covered_SSN_TIN11_?.Truncate(11);
            set => _Covered_SSN_TIN11_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB11_ { get; set; }
        public bool? Covered_all_12_months11_ { get; set; }
        /// <summary>
        /// Slot 11 monthly flags use the PersonN…Covered naming.
        /// </summary>
        public bool? Person11JanuaryCovered { get; set; }
        public bool? Person11FebruaryCovered { get; set; }
        public bool? Person11MarchCovered { get; set; }
        public bool? Person11AprilCovered { get; set; }
        public bool? Person11MayCovered { get; set; }
        public bool? Person11JuneCovered { get; set; }
        public bool? Person11JulyCovered { get; set; }
        public bool? Person11AugustCovered { get; set; }
        public bool? Person11SeptemberCovered { get; set; }
        public bool? Person11OctoberCovered { get; set; }
        public bool? Person11NovemberCovered { get; set; }
        public bool? Dec11_ { get; set; }

        //Line 12.

        public string Covered_FirstName12_
        {
            // Slot 12 repeats the pattern.
            get => _Covered_FirstName12_?.Truncate(40);
            set => _Covered_FirstName12_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial12_
        {
            get => _Covered_MiddleInitial12_?.Truncate(40);
            set => _Covered_MiddleInitial12_ = value?.Truncate(40);
        }

        public string Covered_LastName12_
        {
            get => _Covered_LastName12_?.Truncate(40);
            set => _Covered_LastName12_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN12_
        {
            get => _Covered_SSN_TIN12_?.Truncate(11);
            set => _Covered_SSN_TIN12_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB12_ { get; set; }
        public bool? Covered_all_12_months12_ { get; set; }
        /// <summary>
        /// Slot 12 monthly flags use the PersonN…Covered naming.
        /// </summary>
        public bool? Person12JanuaryCovered { get; set; }
        public bool? Person12FebruaryCovered { get; set; }
        public bool? Person12MarchCovered { get; set; }
        public bool? Person12AprilCovered { get; set; }
        public bool? Person12MayCovered { get; set; }
        public bool? Person12JuneCovered { get; set; }
        public bool? Person12JulyCovered { get; set; }
        public bool? Person12AugustCovered { get; set; }
        public bool? Person12SeptemberCovered { get; set; }
        public bool? Person12OctoberCovered { get; set; }
        public bool? Person12NovemberCovered { get; set; }
        public bool? Dec12_ { get; set; }

        // Line 13.

        public string Covered_FirstName13_
        {
            // Slot 13 repeats the pattern.
            get => _Covered_FirstName13_?.Truncate(40);
            set => _Covered_FirstName13_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial13_
        {
            get => _Covered_MiddleInitial13_?.Truncate(40);
            set => _Covered_MiddleInitial13_ = value?.Truncate(40);
        }

        public string Covered_LastName13_
        {
            get => _Covered_LastName13_?.Truncate(40);
            set => _Covered_LastName13_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN13_
        {
            get => _Covered_SSN_TIN13_?.Truncate(11);
            set => _Covered_SSN_TIN13_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB13_ { get; set; }
        public bool? Covered_all_12_months13_ { get; set; }
        /// <summary>
        /// Slot 13 monthly flags use the PersonN…Covered naming.
        /// </summary>
        public bool? Person13JanuaryCovered { get; set; }
        public bool? Person13FebruaryCovered { get; set; }
        public bool? Person13MarchCovered { get; set; }
        public bool? Person13AprilCovered { get; set; }
        public bool? Person13MayCovered { get; set; }
        public bool? Person13JuneCovered { get; set; }
        public bool? Person13JulyCovered { get; set; }
        public bool? Person13AugustCovered { get; set; }
        public bool? Person13SeptemberCovered { get; set; }
        public bool? Person13OctoberCovered { get; set; }
        public bool? Person13NovemberCovered { get; set; }
        public bool? Dec13_ { get; set; }

        // Line 14.

        public string Covered_FirstName14_
        {
            // Slot 14 repeats the pattern.
            get => _Covered_FirstName14_?.Truncate(40);
            set => _Covered_FirstName14_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial14_
        {
            get => _Covered_MiddleInitial14_?.Truncate(40);
            set => _Covered_MiddleInitial14_ = value?.Truncate(40);
        }

        public string Covered_LastName14_
        {
            get => _Covered_LastName14_?.Truncate(40);
            set => _Covered_LastName14_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN14_
        {
            get => _Covered_SSN_TIN14_?.Truncate(11);
            set => _Covered_SSN_TIN14_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB14_ { get; set; }
        public bool? Covered_all_12_months14_ { get; set; }

        /// <summary>
        /// Slot 14 monthly flags use the PersonN…Covered naming.
        /// </summary>
        public bool? Person14JanuaryCovered { get; set; }
        public bool? Person14FebruaryCovered { get; set; }
        public bool? Person14MarchCovered { get; set; }
        public bool? Person14AprilCovered { get; set; }
        public bool? Person14MayCovered { get; set; }
        public bool? Person14JuneCovered { get; set; }
        public bool? Person14JulyCovered { get; set; }
        public bool? Person14AugustCovered { get; set; }
        public bool? Person14SeptemberCovered { get; set; }
        public bool? Person14OctoberCovered { get; set; }
        public bool? Person14NovemberCovered { get; set; }
        public bool? Dec14_ { get; set; }

        // Line 15.

        public string Covered_FirstName15_
        {
            // Slot 15 repeats the pattern.
            get => _Covered_FirstName15_?.Truncate(40);
            set => _Covered_FirstName15_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial15_
        {
            get => _Covered_MiddleInitial15_?.Truncate(40);
            set => _Covered_MiddleInitial15_ = value?.Truncate(40);
        }

        public string Covered_LastName15_
        {
            get => _Covered_LastName15_?.Truncate(40);
            set => _Covered_LastName15_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN15_
        {
            get => _Covered_SSN_TIN15_?.Truncate(11);
            set => _Covered_SSN_TIN15_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB15_ { get; set; }
        public bool? Covered_all_12_months15_ { get; set; }

        /// <summary>
        /// Slot 15 monthly flags use the PersonN…Covered naming.
        /// </summary>
        public bool? Person15JanuaryCovered { get; set; }
        public bool? Person15FebruaryCovered { get; set; }
        public bool? Person15MarchCovered { get; set; }
        public bool? Person15AprilCovered { get; set; }
        public bool? Person15MayCovered { get; set; }
        public bool? Person15JuneCovered { get; set; }
        public bool? Person15JulyCovered { get; set; }
        public bool? Person15AugustCovered { get; set; }
        public bool? Person15SeptemberCovered { get; set; }
        public bool? Person15OctoberCovered { get; set; }
        public bool? Person15NovemberCovered { get; set; }
        public bool? Dec15_ { get; set; }

        // Line 16.

        public string Covered_FirstName16_
        {
            // Slot 16 repeats the pattern, and is the last slot with the PersonN…Covered month
            // names.
            get => _Covered_FirstName16_?.Truncate(40);
            set => _Covered_FirstName16_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial16_
        {
            get => _Covered_MiddleInitial16_?.Truncate(40);
            set => _Covered_MiddleInitial16_ = value?.Truncate(40);
        }

        public string Covered_LastName16_
        {
            get => _Covered_LastName16_?.Truncate(40);
            set => _Covered_LastName16_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN16_
        {
            get => _Covered_SSN_TIN16_?.Truncate(11);
            set => _Covered_SSN_TIN16_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB16_ { get; set; }
        public bool? Covered_all_12_months16_ { get; set; }
        /// <summary>
        /// Slot 16 monthly flags use the PersonN…Covered naming.
        /// </summary>
        public bool? Person16JanuaryCovered { get; set; }
        public bool? Person16FebruaryCovered { get; set; }
        public bool? Person16MarchCovered { get; set; }
        public bool? Person16AprilCovered { get; set; }
        public bool? Person16MayCovered { get; set; }
        public bool? Person16JuneCovered { get; set; }
        public bool? Person16JulyCovered { get; set; }
        public bool? Person16AugustCovered { get; set; }
        public bool? Person16SeptemberCovered { get; set; }
        public bool? Person16OctoberCovered { get; set; }
        public bool? Person16NovemberCovered { get; set; }
        public bool? Dec16_ { get; set; }

        // Line 17.

        public string Covered_FirstName17_
        {
            // Slot 17 repeats the pattern.
            get => _Covered_FirstName17_?.Truncate(40);
            set => _Covered_FirstName17_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial17_
        {
            get => _Covered_MiddleInitial17_?.Truncate(40);
            set => _Covered_MiddleInitial17_ = value?.Truncate(40);
        }

        public string Covered_LastName17_
        {
            get => _Covered_LastName17_?.Truncate(40);
            set => _Covered_LastName17_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN17_
        {
            get => _Covered_SSN_TIN17_?.Truncate(11);
            set => _Covered_SSN_TIN17_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB17_ { get; set; }
        public bool? Covered_all_12_months17_ { get; set; }
        /// <summary>
        /// Slots 17 and 18 return to the short JanN_ to DecN_ month names used by slots 1 to 4.
        /// </summary>
        public bool? Jan17_ { get; set; }
        public bool? Feb17_ { get; set; }
        public bool? Mar17_ { get; set; }
        public bool? Apr17_ { get; set; }
        public bool? May17_ { get; set; }
        public bool? Jun17_ { get; set; }
        public bool? Jul17_ { get; set; }
        public bool? Aug17_ { get; set; }
        public bool? Sep17_ { get; set; }
        public bool? Oct17_ { get; set; }
        public bool? Nov17_ { get; set; }
        public bool? Dec17_ { get; set; }

        // Line 18.

        public string Covered_FirstName18_
        {
            // Slot 18 is the last slot. Its backing fields are the final entries in the private
            // field list below.
            get => _Covered_FirstName18_?.Truncate(40);
            set => _Covered_FirstName18_ = value?.Truncate(40);
        }

        public string Covered_MiddleInitial18_
        {
            get => _Covered_MiddleInitial18_?.Truncate(40);
            set => _Covered_MiddleInitial18_ = value?.Truncate(40);
        }

        public string Covered_LastName18_
        {
            get => _Covered_LastName18_?.Truncate(40);
            set => _Covered_LastName18_ = value?.Truncate(40);
        }

        public string Covered_SSN_TIN18_
        {
            get => _Covered_SSN_TIN18_?.Truncate(11);
            set => _Covered_SSN_TIN18_ = value?.Truncate(11);
        }

        public DateTime? Covered_DOB18_ { get; set; }
        public bool? Covered_all_12_months18_ { get; set; }
        /// <summary>
        /// Slot 18 monthly flags use the short naming.
        /// </summary>
        public bool? Jan18_ { get; set; }
        public bool? Feb18_ { get; set; }
        public bool? Mar18_ { get; set; }
        public bool? Apr18_ { get; set; }
        public bool? May18_ { get; set; }
        public bool? Jun18_ { get; set; }
        public bool? Jul18_ { get; set; }
        public bool? Aug18_ { get; set; }
        public bool? Sep18_ { get; set; }
        public bool? Oct18_ { get; set; }
        public bool? Nov18_ { get; set; }
        public bool? Dec18_ { get; set; }

        // Part I.

        public string SSN_TIN_ { get; set; }
        public DateTime? Date_of_birth_ { get; set; }
        /// <summary>
        /// The origin value is stored as a free string; this class applies no check or limit to it.
        /// </summary>
        public string Origin_health_cover_ { get; set; }

        // Part II.

        public string Employer_Name_ { get; set; }
        /// <summary>
        /// Part II employer fields are plain strings with no truncation here. Any length limits on
        /// them would have to come from validation, not from these properties.
        /// </summary>
        public string Employer_ID_EIN_ { get; set; }
        /// <summary>
        /// The two address lines are separate properties, so each is emitted as its own field.
        /// </summary>
        public string Employer_Address_ { get; set; }
        public string Employer_Address_2_ { get; set; }
        public string Employer_City_town_ { get; set; }
        public string Employer_State_province_ { get; set; }
        public string Employer_Country_code_ { get; set; }
        /// <summary>
        /// The ZIP code is held as a string, so leading zeros and any separators are kept as given.
        /// </summary>
        public string Employer_ZIP_code_ { get; set; }

        /// <summary>
        /// Backing fields hold the truncated values for the slot properties. They are private, so
        /// GetType().GetProperties() in ToFieldData does not see them and they are not emitted a
        /// second time. Each line groups one slot's four fields.
        /// </summary>
        private string _Covered_FirstName1_, _Covered_MiddleInitial1_, _Covered_LastName1_, _Covered_SSN_TIN1_;
        private string _Covered_FirstName2_, _Covered_MiddleInitial2_, _Covered_LastName2_, _Covered_SSN_TIN2_;
        private string _Covered_FirstName3_, _Covered_MiddleInitial3_, _Covered_LastName3_, _Covered_SSN_TIN3_;
        private string _Covered_FirstName4_, _Covered_MiddleInitial4_, _Covered_LastName4_, _Covered_SSN_TIN4_;
        private string _Covered_FirstName5_, _Covered_MiddleInitial5_, _Covered_LastName5_, _Covered_SSN_TIN5_;
        private string _Covered_FirstName6_, _Covered_MiddleInitial6_, _Covered_LastName6_, _Covered_SSN_TIN6_;
        private string _Covered_FirstName7_, _Covered_MiddleInitial7_, _Covered_LastName7_, _Covered_SSN_TIN7_;
        private string _Covered_FirstName8_, _Covered_MiddleInitial8_, _Covered_LastName8_, _Covered_SSN_TIN8_;
        private string _Covered_FirstName9_, _Covered_MiddleInitial9_, _Covered_LastName9_, _Covered_SSN_TIN9_;
        private string _Covered_FirstName10_, _Covered_MiddleInitial10_, _Covered_LastName10_, _Covered_SSN_TIN10_;
        private string _Covered_FirstName11_, _Covered_MiddleInitial11_, _Covered_LastName11_, _Covered_SSN_TIN11_;
        private string _Covered_FirstName12_, _Covered_MiddleInitial12_, _Covered_LastName12_, _Covered_SSN_TIN12_;
        private string _Covered_FirstName13_, _Covered_MiddleInitial13_, _Covered_LastName13_, _Covered_SSN_TIN13_;
        private string _Covered_FirstName14_, _Covered_MiddleInitial14_, _Covered_LastName14_, _Covered_SSN_TIN14_;
        private string _Covered_FirstName15_, _Covered_MiddleInitial15_, _Covered_LastName15_, _Covered_SSN_TIN15_;
        private string _Covered_FirstName16_, _Covered_MiddleInitial16_, _Covered_LastName16_, _Covered_SSN_TIN16_;
        private string _Covered_FirstName17_, _Covered_MiddleInitial17_, _Covered_LastName17_, _Covered_SSN_TIN17_;
        /// <summary>
        /// Slot 18's fields close the list. A new slot would need both its fields here and the
        /// matching properties above.
        /// </summary>
        private string _Covered_FirstName18_, _Covered_MiddleInitial18_, _Covered_LastName18_, _Covered_SSN_TIN18_;

        /// <summary>Runs the rules of FormValidation and returns the errors they raised.</summary>
        public List<ValidationError> Validate() => ValidatorExtensions.Collect(FormValidation);

        /// <summary>
        /// One FieldData per property, named after it with "#" for the slot number; dates are
        /// written as MM/dd/yyyy.
        /// </summary>
        public List<DataCore.FieldData> ToFieldData()
        {
            // The list is built fresh on each call, so callers get a new list each time and
            // changing it does not affect this object.
            var data = new List<DataCore.FieldData>();
            // GetProperties() with no arguments returns public properties, including any declared
            // in other parts of this partial class. Reflection does not guarantee property order,
            // so consumers should match entries by name, not by position.
            foreach (var property in GetType().GetProperties())
            {
                // The value is read through the getter, so the name and tax-number properties are
                // truncated again on the way out. A nullable property with no value yields null
                // here.
                object value = property.GetValue(this);
                // A DateTime? that has a value boxes as a plain DateTime, so this pattern catches
                // the nullable dates too, while null dates skip it. InvariantCulture keeps the
                // slash separator and digits fixed whatever the current culture is. For example,
                // month 3, day 5 becomes "03/05/" followed by the four-digit year.
                if (value is DateTime date) value = date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture);
                // The emitted name is the property name with "#" added, so Jan1_ becomes "Jan1_#"
                // and Person6JanuaryCovered becomes "Person6JanuaryCovered#". Values other than
                // dates are passed on as the boxed object, such as a bool or a string.
                data.Add(new DataCore.FieldData { Name = property.Name + "#", Value = value });
            }
            // One entry is returned for each public property, null values included, so unset
            // fields still appear with a null value.
            return data;
        }
    }
}
