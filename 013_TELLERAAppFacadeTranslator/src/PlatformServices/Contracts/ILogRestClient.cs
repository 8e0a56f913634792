/*
 * Takes a web user id and a batch of log events, and returns an IRestResponse of string.
 */
namespace TELLERA.AppFacadeTranslator.PlatformServices.Contracts
{
    public interface ILogRestClient
    {
        IRestResponse<string> Log(int webUserId, ILogMessagesModel logMessages);
    }
}
