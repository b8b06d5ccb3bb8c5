/*
 * User failure kinds held by EvbevioUserException and serialized by their names.
 */
namespace CALRADOR.Shared.EvbevioException.Enums;

public enum EvbevioUserType
{
    WrongPassword,
    WrongAppType,
    UserNotExist,
    NotActivatedUser,
    DeletedUser
}
