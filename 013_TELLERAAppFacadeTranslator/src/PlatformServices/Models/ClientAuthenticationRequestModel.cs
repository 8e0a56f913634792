using Newtonsoft.Json;

namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
    /// <summary>
    /// Model used to supply the expected properties when making a request to the 
    /// client authentication endpoint.
    /// </summary>
    public class ClientAuthenticationRequestModel
	{
		public string clientId { get; set; }
        public string secret { get; set; }

    }
}
