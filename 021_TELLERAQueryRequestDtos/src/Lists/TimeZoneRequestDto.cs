/*
 * Adds a BuildingID and three flags to the inherited list filters. The new members start at zero
 * and false, and the base defaults still apply.
 */
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Contracts;

namespace TELLERA.QueryRequestDtos.Lists
{
    public class TimeZoneRequestDto : ListRequestDto
    {
        public int BuildingID { get; set; }
        public bool ShowNoPreference { get; set; }
        public bool IncludeViewOnly { get; set; }
        public bool IncludeLocal { get; set; }
    }

}
