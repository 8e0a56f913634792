/*
 * Reply of the authentication endpoint; Authenticate decodes its webToken into the stored
 * credential.
 */
namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
	public class AuthenticationModel
	{
        public string trustedDeviceID { get; set; }
        public WebUser user { get; set; }
        public int userCount { get; set; }
        public string webToken { get; set; }
    }
}
