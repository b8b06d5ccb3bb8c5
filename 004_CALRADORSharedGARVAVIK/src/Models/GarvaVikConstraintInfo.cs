namespace CALRADOR.Shared.GARVAVIK.Models
{
    /// <summary>
    /// One constraint of a table, read from INFORMATION_SCHEMA.TABLE_CONSTRAINTS.
    /// </summary>
    public class GarvaVikConstraintInfo
    {
        public string ConstraintCatalog { get; set; }
        public string ConstraintSchema { get; set; }
        public string ConstraintName { get; set; }
        public string ConstraintType { get; set; }
        public string IsDeferrable { get; set; }
        public string InitiallyDeferred { get; set; }
    }
}
