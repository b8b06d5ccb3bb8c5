/*
 * Missing read, write or delete rights on objects or programs, carried by EvbevioRightsException.
 */
namespace CALRADOR.Shared.EvbevioException.Enums;

public enum EvbevioRightsType
{
    NoObjectReadRights,
    NoObjectWriteRights,
    NoObjectDeleteRights,
    NoProgramReadRights,
    NoProgramWriteRights,
    NoProgramDeleteRights,
}
