using System;

namespace CALRADOR.Shared.GARVAVIK.Tests
{
    /// <summary>
    /// Connection string of the SQL Server stand-in (stubs/SqlServer), taken from CALRADOR_SQL.
    /// </summary>
    internal static class SqlStandIn
    {
        internal static string ConnectionString
        {
            get
            {
                string cs = Environment.GetEnvironmentVariable("CALRADOR_SQL");
                if (string.IsNullOrWhiteSpace(cs))
                    throw new InvalidOperationException("CALRADOR_SQL is not set: start the SQL Server stand-in (stubs/SqlServer/start.sh) and set CALRADOR_SQL to its connection string.");
                return cs;
            }
        }
    }
}
