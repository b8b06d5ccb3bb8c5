/*
 * Categories for EvbevioAppException, serialized by name, so renaming a member changes its JSON
 * output.
 */
namespace CALRADOR.Shared.EvbevioException.Enums;

public enum EvbevioAppType
{
    Error,
    Validation,
    Compatibility,
    UNDEFINED,
    Unspecified,
    GeneralException
}
