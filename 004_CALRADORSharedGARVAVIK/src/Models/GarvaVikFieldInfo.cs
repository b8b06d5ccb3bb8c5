/*
 * Holds the metadata of one column. The nullable properties let a column without a length,
 * precision, scale or date precision keep null rather than zero. SqlDbType sits beside the textual
 * DataType and is itself nullable, so a type name with no matching SqlDbType can stay unset.
 */
using System.Data;

namespace CALRADOR.Shared.GARVAVIK.Models
{
    /// <summary>
    /// Properties of one column, read from INFORMATION_SCHEMA.COLUMNS.
    /// </summary>
    public class GarvaVikFieldInfo
    {
        public string ColumnName { get; set; }
        public int? OrdinalPosition { get; set; }
        public string ColumnDefault { get; set; }
        /// <summary>
        /// A plain bool, unlike its neighbours, so an unset value reads as not nullable.
        /// </summary>
        public bool IsNullable { get; set; }
        public string DataType { get; set; }
        public SqlDbType? SqlDbType { get; set; }
        public int? MaximumLength { get; set; }
        public int? OctetLength { get; set; }
        public byte? NumericPrecision { get; set; }
        public short? NumericPrecisionRadix { get; set; }
        public int? NumericScale { get; set; }
        public short? DateTimePrecision { get; set; }
        public string CharacterCatalog { get; set; }
        public string CharacterSchema { get; set; }
        public string CharacterName { get; set; }
        public string CollationCatalog { get; set; }
        public string CollationSchema { get; set; }
        public string CollationName { get; set; }
        public string DomainCatalog { get; set; }
        public string DomainSchema { get; set; }
        public string DomainName { get; set; }
    }
}
