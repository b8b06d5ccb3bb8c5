namespace CALRADOR.Shared.GARVAVIK.Utils
{
    /// <summary>
    /// Enums used when building connection strings.
    /// </summary>
    internal static class GarvaVikEnum
    {
        /// <summary>
        /// SERVER: SQL Server login with user and password; WINDOWS: integrated security.
        /// </summary>
        internal enum WorkMode
        {
            SERVER,
            WINDOWS
        }
    }
}
