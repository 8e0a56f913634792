/*
 * Request body for the authentication endpoint; RestClient posts a fresh instance and sends the
 * email in a header.
 */
using Newtonsoft.Json;

namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
	public class AuthenticationRequestModel
	{
        public string deviceID { get; set; }
        public string password { get; set; }
        public string token { get; set; }
        public bool trustDevice { get; set; }
        public string username { get; set; }

    }
}
