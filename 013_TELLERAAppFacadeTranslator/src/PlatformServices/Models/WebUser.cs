/*
 * Holds a web user's profile as exchanged in JSON: contact details, permission flags for contacts
 * and groups, security and two-factor state, time zone, and nested lists of process templates and
 * roles. It appears as the user inside AuthenticationModel, which Authenticate deserializes with
 * Json.NET.
 */
using TELLERA.AppFacadeTranslator.PlatformServices.Models;

using Newtonsoft.Json;

using System.Collections.Generic;

namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{

    public class WebUser
    {
        public List<string> additionalProperties { get; set; }
        public bool allowAddContact { get; set; }
        public bool allowAddGroup { get; set; }
        public bool allowSetDefaultContact { get; set; }
        public string emailAddress { get; set; }
        public string externalReference { get; set; }
        public string fax { get; set; }
        public string networkId { get; set; }
        public string phone { get; set; }
        public List<WebProcessTemplate> processTemplates { get; set; }
        public int securityState { get; set; }
        public int timeZoneId { get; set; }
        public string twoFactorState { get; set; }
        public int userId { get; set; }
        public string userName { get; set; }
        public bool validated { get; set; }
        public List<WebRole> webRoles { get; set; }
    }
}
