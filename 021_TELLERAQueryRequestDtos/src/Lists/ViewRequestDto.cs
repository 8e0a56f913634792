/*
 * Carries a user ID and four flags for a view query. It doesn't inherit ListRequestDto, so there
 * are no ShowActive or ID filter defaults, and everything starts false or zero.
 */
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Contracts;

namespace TELLERA.QueryRequestDtos.Lists
{
    public class ViewRequestDto : ITelleraQuery
    {
        public string TempConnectionString { get; set; }
        public int UserID { get; set; }
        public bool IncludeViewOnlyRooms { get; set; }
        public bool Configuration { get; set; }
        public bool ShowAll { get; set; }
        public bool UserSpecific { get; set; }
    }
    
}
