/*
 * Names web role kinds with explicit integer values that are not contiguous, so an integer in a
 * gap, such as 2, matches no named member when cast to this enum.
 */
namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
    public enum WebRoleType
    {
        EventBrowser = 1,
        Login = 5,
        CreateAccount = 6,
        Admin = 7,
        CustomEvents = 8,
        Delegation = 10,
        LocateGroup = 12,
        SpaceBrowser = 14,
        AllowCheckin = 15,
        ViewFloormap = 16,
    }
}
