/*
 * Delegate authentication reply; its token becomes the stored delegate credential.
 */
namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
	public class AuthenticationDelegateResponseModel
	{
		public string token { get; set; }
    }
}
