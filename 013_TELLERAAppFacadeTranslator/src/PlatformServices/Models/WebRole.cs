/*
 * A role in WebUser.webRoles, made of a code, a description and a WebRoleType.
 */
namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
    public class WebRole
    {
        public string code { get; set; }
        public string description { get; set; }
        public WebRoleType type { get; set; }
    }
}
