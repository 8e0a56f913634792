/*
 * One log event, holding an integer level, a message text and string key-value context.
 */
using System.Collections.Generic;

namespace TELLERA.AppFacadeTranslator.PlatformServices.Contracts
{
    public interface ILogMessageModel
    {
        Dictionary<string, string> context { get; set; }
        int level { get; set; }
        string msg { get; set; }
    }
}
