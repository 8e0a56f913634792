namespace TELLERA.DC.Core.Properties {
    
    
    /// <summary>
    /// Application settings of the PAM web service client. The service URL has no default here:
    /// callers set Service.Url from the program's settings before a call.
    /// </summary>
    internal sealed partial class Settings : global::System.Configuration.ApplicationSettingsBase {
        
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));
        
        public static Settings Default {
            get {
                return defaultInstance;
            }
        }
        
        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Configuration.SpecialSettingAttribute(global::System.Configuration.SpecialSetting.WebServiceUrl)]
        [global::System.Configuration.DefaultSettingValueAttribute("")]
        public string Obbevo_TelleraClient_Core_PAMWebService_Service {
            get {
                return ((string)(this["Obbevo_TelleraClient_Core_PAMWebService_Service"]));
            }
        }
    }
}
