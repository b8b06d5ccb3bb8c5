namespace CALRADOR.Shared.GARVAVIK.Enums
{
    /// <summary>
    /// Codes identifying what a logged event represents.
    /// </summary>
    public enum EvbevioEventLogType
    {
        /// <summary>Audit record of a read operation.</summary>
        Read = 4,

        /// <summary>Audit record of a write operation.</summary>
        Write = 5,

        /// <summary>Audit record of a delete operation.</summary>
        Delete = 6,

        /// <summary>Error captured for diagnostic logging.</summary>
        Error = 7,

        /// <summary>Validation error.</summary>
        ValidError = 8,

        /// <summary>Audit record of a user login or logout.</summary>
        LoginLogout = 9
    }
}
