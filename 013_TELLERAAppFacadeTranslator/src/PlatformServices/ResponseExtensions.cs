namespace TELLERA.AppFacadeTranslator.PlatformServices
{
	using System;

	using TELLERA.AppFacadeTranslator.PlatformServices.Contracts;

    /// <summary>
    /// Helpers that branch on whether a response carries a msgId, and each returns the same
    /// response so calls can be chained.
    /// </summary>
    public static class ResponseExtensions
    {
		/// <summary>
		/// Extension method to make it more straightforward to take an action if the 
		/// the api call is successful.
		/// </summary>
		public static RestResponse<T> OnSuccess<T>(this RestResponse<T> restResponse, Action<T> success)
		{
			// A null response counts as success here, so the success action receives default(T).
			IErrorResponse err = restResponse == null ? null : restResponse.ErrorResponse;
			if (string.IsNullOrEmpty(err?.msgId) && success != null)
			{
				if(restResponse != null)
				{
					success(restResponse.Result);
				}
				else
				{
					success(default(T));
				}
				
			}
			return restResponse;
		}

        /// <summary>
        /// Extension method to make it more straightforward to take an action if the 
        /// the api call encounters an error.
        /// </summary>
        public static RestResponse<T> OnError<T>(this RestResponse<T> restResponse, Action<IErrorResponse> error)
		{
			IErrorResponse err = restResponse == null ? null : restResponse.ErrorResponse;
			// Only a non-empty msgId marks an error; a response whose message is set but msgId is
			// empty never reaches the error action.
			if (!string.IsNullOrEmpty(err?.msgId) && error != null)
			{
				error(restResponse == null ? null : restResponse.ErrorResponse);
			}
			return restResponse;
		}

        /// <summary>
        /// Extension method to make it more straightforward to take an action after making
        /// a request to the api
        /// </summary>
		public static RestResponse<T> OnBoth<T>(this RestResponse<T> restResponse, Action<RestResponse<T>> action)
		{
			if (action != null)
			{
				action(restResponse);
			}
			return restResponse;
		}
    }
}
