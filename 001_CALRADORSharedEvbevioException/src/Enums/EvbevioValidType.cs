/*
 * Lists validation failure kinds: General, Required, Min, Max and Pattern.
 */
namespace CALRADOR.Shared.EvbevioException.Enums;

public enum EvbevioValidType
{
    General,
    Required,
    Min,
    Max,
    Pattern
}
