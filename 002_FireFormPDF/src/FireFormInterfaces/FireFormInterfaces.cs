using System;
using System.Collections.Generic;
using FireFormValidations;
using FormCommon;

namespace FireFormInterfaces
{
    /// <summary>A form with an identity of its own.</summary>
    public interface IId { }

    /// <summary>A form that names a payer.</summary>
    public interface IFireFormPayer { }

    /// <summary>A form that names a recipient.</summary>
    public interface IFireFormRecipient { }

    /// <summary>A form whose rules a caller can run.</summary>
    public interface IFormValidation
    {
        /// <summary>Runs the form's rules and returns the errors they raised; empty when the form is valid.</summary>
        List<ValidationError> Validate();
    }

    /// <summary>A print layout for one form type and year.</summary>
    public interface IPrint
    {
        /// <summary>Returns the filled layout as a PDF, one page per page of statements.</summary>
        System.IO.Stream PrintToPDF(List<object> forms, PrintParameters parameters);

        /// <summary>Fills the layout and sends it to the printer.</summary>
        void Print(List<object> forms, PrintParameters parameters);
    }

    /// <summary>The form type a print class serves, such as "1095-B".</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public class FormTypeAttribute : Attribute
    {
        public FormTypeAttribute(string formType) { FormType = formType; }
        public string FormType { get; }
    }

    /// <summary>The tax year a print class serves.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public class FormYearAttribute : Attribute
    {
        public FormYearAttribute(int year) { Year = year; }
        public int Year { get; }
    }

    /// <summary>The layout file a print class fills.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public class PrintAttribute : Attribute
    {
        public PrintAttribute(string fileName) { FileName = fileName; }
        public string FileName { get; }
    }
}

namespace FireFormInterfaces.Forms2022
{
    /// <summary>A 2022 form 1095-B.</summary>
    public interface I_1095_B { }
}
