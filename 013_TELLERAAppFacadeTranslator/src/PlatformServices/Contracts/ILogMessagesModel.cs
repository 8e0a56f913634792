/*
 * Groups log events into one list, which is passed as a whole to ILogRestClient.Log.
 */
using System.Collections.Generic;

namespace TELLERA.AppFacadeTranslator.PlatformServices.Contracts
{
    public interface ILogMessagesModel
    {
        List<ILogMessageModel> events { get; set; }
    }
}
