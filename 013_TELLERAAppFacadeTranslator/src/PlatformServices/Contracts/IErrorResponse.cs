/*
 * Describes a failed or empty call: ids, message, exception, request URL and HTTP status.
 * ResponseExtensions treats a non-empty msgId as an error.
 */
using System;

namespace TELLERA.AppFacadeTranslator.PlatformServices.Contracts
{
    public interface IErrorResponse
    {
        int errorId { get; set; }
        string msgId { get; set; }
        string message { get; set; }
        Exception Exception { get; set; }
        string RequestUrl { get; set; }
        System.Net.HttpStatusCode StatusCode { get; set; }
    }
}
