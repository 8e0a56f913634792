/*
 * Wraps a call's outcome as a typed Result, an error response and a Success flag.
 */
namespace TELLERA.AppFacadeTranslator.PlatformServices.Contracts
{
    public interface IRestResponse<T>
    {
        T Result { get; }
        IErrorResponse ErrorResponse { get; }
        bool Success { get; }
    }
}
