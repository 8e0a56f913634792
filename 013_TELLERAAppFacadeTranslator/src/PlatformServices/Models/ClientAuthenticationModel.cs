using Newtonsoft.Json;

namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
    /// <summary>
    /// Model used to parse the response to the Client Authenitcation endpoint
    /// </summary>
    public class ClientAuthenticationModel
	{
		public bool? accountCreationAllowed { get; set; }
		public bool? twoFactorRequired { get; set; }
		public string userAuthenticatedMethod { get; set; }
        public string clientToken { get; set; }
    }
}
