using System.Collections.Generic;

namespace CALRADOR.Shared.GARVAVIK.Models
{
    /// <summary>
    /// Structure of a table or view plus its columns and constraints.
    /// </summary>
    public class GarvaVikTableInfo
    {
        /// <summary>Database (catalog) the object lives in.</summary>
        public string TableCatalog { get; set; }

        /// <summary>Schema the object lives in.</summary>
        public string TableSchema { get; set; }

        /// <summary>Type of the object, e.g. table or view.</summary>
        public string TableType { get; set; }

        /// <summary>Constraints defined on the table or view.</summary>
        public List<GarvaVikConstraintInfo> Constraints { get; set; }

        /// <summary>Columns belonging to the table or view.</summary>
        public List<GarvaVikFieldInfo> Fields { get; set; }
    }
}
