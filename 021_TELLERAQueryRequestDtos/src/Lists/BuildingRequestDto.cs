/*
 * Carries a user ID and five flags for a building query. It doesn't inherit ListRequestDto, so
 * each flag starts false and callers must set any filter they need.
 */
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Contracts;

namespace TELLERA.QueryRequestDtos.Lists
{
    public class BuildingRequestDto : ITelleraQuery
    {
        public string TempConnectionString { get; set; }
        public int UserID { get; set; }
        public bool ShowAll { get; set; }
        public bool ShowInactiveRooms { get; set; }
        public bool BookableOnly { get; set; }
        public bool Configuration { get; set; }
        public bool ShowOther { get; set; }
    }
    
}
