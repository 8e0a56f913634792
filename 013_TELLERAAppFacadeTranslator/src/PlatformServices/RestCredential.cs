/*
 * Holds one user's identity, token and expiry, along with any error reply recorded with it.
 */
using System;
using TELLERA.AppFacadeTranslator.PlatformServices.Contracts;

namespace TELLERA.AppFacadeTranslator.PlatformServices
{
    public class RestCredential
    {
	    public string Email { get; set; }
              
	    public string UserName { get; set; }

	    public int UserId { get; set; }

	    public string AuthToken { get; set; }

	    public DateTime Expiration { get; set; }

        public DateTime LastUpdated { get; set; }

		public bool LoggingEnabled { get; set; }
		/// <summary>
		/// Compares local DateTime.Now with Expiration, so Expiration must be in local time, as
		/// AuthenticationToken.Expiration is.
		/// </summary>
		public bool IsExpired { get { return DateTime.Now > Expiration; } }

	    public IErrorResponse Error { get; set; }
    }
}
