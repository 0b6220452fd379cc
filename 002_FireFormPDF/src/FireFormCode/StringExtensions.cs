namespace FireFormCode
{
    public static class StringExtensions
    {
        /// <summary>The first maxLength characters of the value, or the whole value when it is shorter.</summary>
        public static string Truncate(this string value, int maxLength) =>
            value.Length <= maxLength ? value : value.Substring(0, maxLength);
    }
}
