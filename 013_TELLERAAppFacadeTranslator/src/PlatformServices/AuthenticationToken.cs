/*
 * Holds a token reply in which JSON.NET reads and writes only webToken, since every other property
 * is marked ignored. Expiration is derived on each read from exp, a count of Unix seconds.
 */
using System;
using Newtonsoft.Json;

namespace TELLERA.AppFacadeTranslator.PlatformServices
{
    public class AuthenticationToken
    {
        public string webToken { get; set; }

        [JsonIgnoreAttribute]
        public int UserID { get; set; }
        [JsonIgnoreAttribute]
        public string GivenName { get; set; }
        [JsonIgnoreAttribute]
        public string Email { get; set; }
        [JsonIgnoreAttribute]
        public int SecurityTemplate { get; set; }
        [JsonIgnoreAttribute]
        public double exp { get; set; }
        [JsonIgnoreAttribute] 
        public DateTime Expiration 
        {
            get => UnixTimeStampToDateTime(exp);
        }
        [JsonIgnoreAttribute]
        public string iss { get; set; }

        [JsonIgnoreAttribute] public bool LoggingEnabled { get; set; }

        public DateTime UnixTimeStampToDateTime( double unixTimeStamp)
        {
            // Unix timestamp is seconds past epoch
            DateTime dtDateTime = new DateTime(1970, 1, 1, 0, 0, 0, 0, System.DateTimeKind.Utc);
            // Adds the seconds to the UTC epoch and converts to local time, so exp 86400 gives one
            // day past the epoch, shown in the machine's time zone.
            dtDateTime = dtDateTime.AddSeconds( unixTimeStamp ).ToLocalTime();
            return dtDateTime;
        }
    }
}
