/*
 * Carries a user ID and five flags for an area query. It has no constructor and doesn't inherit
 * ListRequestDto, so every flag starts false and UserID starts at zero.
 */
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Contracts;

namespace TELLERA.QueryRequestDtos.Lists
{
    public class AreaRequestDto : ITelleraQuery
    {
        public string TempConnectionString { get; set; }
        public int UserID { get; set; }
        public bool ShowAll { get; set; }
        public bool ShowNone { get; set; }
        public bool IncludeViewOnlyRooms { get; set; }
        public bool Configuration { get; set; }
        public bool DisplayOnWebOnly { get; set; }
    }
    
}
