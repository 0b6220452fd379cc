namespace DataCore
{
    /// <summary>The value of one layout field.</summary>
    public class FieldData
    {
        public string Name { get; set; }
        public object Value { get; set; }

        public FieldData Clone() => (FieldData)MemberwiseClone();
    }
}
