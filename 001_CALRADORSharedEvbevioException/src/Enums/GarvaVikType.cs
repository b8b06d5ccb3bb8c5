/*
 * Categories for GarvaVikException, written to JSON as member names, not numbers.
 */
namespace CALRADOR.Shared.EvbevioException.Enums;

public enum GarvaVikType
{
    General,
    Connection,
    Transaction,
    Command,
    UNDEFINED,
    Unspecified,
    SqlException
}
