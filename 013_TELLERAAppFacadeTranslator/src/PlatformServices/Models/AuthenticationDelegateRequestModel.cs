/*
 * Request body for delegate authentication, naming the user to act as.
 */
using System;

namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
	public class AuthenticationDelegateRequestModel
	{
        // type int = Int32
        public int delegateUserId { get; set; }
    }
}
