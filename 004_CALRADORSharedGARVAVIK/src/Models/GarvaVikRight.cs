namespace CALRADOR.Shared.GARVAVIK.Models
{
    /// <summary>
    /// Read/Write/Delete permission flags for a user.
    /// </summary>
    public class GarvaVikRight
    {
        /// <summary>
        /// Each flag is independent; none implies another.
        /// </summary>
        public bool Read { get; set; }
        public bool Write { get; set; }
        public bool Delete { get; set; }
    }
}
