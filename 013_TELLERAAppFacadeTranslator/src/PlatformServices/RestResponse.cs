/*
 * Pairs a deserialized result with an optional error reply.
 */
using TELLERA.AppFacadeTranslator.PlatformServices.Contracts;
using Newtonsoft.Json;

namespace TELLERA.AppFacadeTranslator.PlatformServices
{
	public class RestResponse<T1> : IRestResponse<T1>
	{
		public T1 Result { get; private set; }

		public IErrorResponse ErrorResponse { get; private set; }

		public bool Success 
		{
			get
			{
				// Reports success unless an error is present with a non-empty msgId. An error
				// whose msgId is empty, and the parameterless constructor's null error, both count
				// as success.
				return ErrorResponse == null || (ErrorResponse != null && string.IsNullOrEmpty(ErrorResponse.msgId));
			}
		}
        
		public RestResponse()
		{
		}

		public RestResponse(T1 result, ErrorResponse errorResponse)
		{
            this.Result = result;
            ErrorResponse = errorResponse;
		}
	}
}
