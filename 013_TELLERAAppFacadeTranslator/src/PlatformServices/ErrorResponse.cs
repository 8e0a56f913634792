/*
 * Error reply from the service. errorId, msgId and message pass through JSON; Exception,
 * RequestUrl and StatusCode are skipped by JSON.NET.
 */
using System;
using System.Net;
using TELLERA.AppFacadeTranslator.PlatformServices.Contracts;
using Newtonsoft.Json;

namespace TELLERA.AppFacadeTranslator.PlatformServices
{
	public class ErrorResponse : IErrorResponse
	{
		public int errorId { get; set; }

		public string msgId { get; set; }
		
		public string message { get; set; }

		[JsonIgnoreAttribute]
		public Exception Exception { get; set; }

		[JsonIgnoreAttribute]
		public string RequestUrl { get; set; }

		[JsonIgnoreAttribute]
		public HttpStatusCode StatusCode { get; set; }
	}
}
