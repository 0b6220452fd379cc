using System;
using System.Collections.Generic;
using System.Text.RegularExpressions;

namespace FireFormValidations
{
    /// <summary>One error raised by a form rule, and the fields it is attached to.</summary>
    public record ValidationError(string Message, string[] FieldNames);

    /// <summary>
    /// The tests that form rules are written with. ValidateTrue records into the list of the
    /// Collect call that runs on this thread.
    /// </summary>
    public static class ValidatorExtensions
    {
        [ThreadStatic] private static List<ValidationError> errors;

        /// <summary>Runs the rules and returns the errors that they recorded.</summary>
        public static List<ValidationError> Collect(Action rules)
        {
            var outer = errors;
            errors = new List<ValidationError>();
            try
            {
                rules();
                return errors;
            }
            finally
            {
                errors = outer;
            }
        }

        /// <summary>Records one error when isError is true.</summary>
        public static void ValidateTrue(bool isError, string message, params string[] fieldNames)
        {
            if (isError) errors.Add(new ValidationError(message, fieldNames));
        }

        public static bool IsEmpty(this string value) => string.IsNullOrWhiteSpace(value);

        public static bool IsEmpty(this DateTime? value) => !value.HasValue;

        public static bool IsTrue(this bool? value) => value == true;

        public static bool IsEqual(this string value, string other) => value == other;

        public static bool IsMatch(this string value, string pattern) => value != null && Regex.IsMatch(value, pattern);
    }
}
