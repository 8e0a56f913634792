/*
 * Adds five status flags to the inherited list filters. The new flags start false, while the base
 * constructor still sets ShowActive and ShowNone to true.
 */
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Contracts;

namespace TELLERA.QueryRequestDtos.Lists
{
    public class StatusRequestDto : ListRequestDto
    {
        public bool ShowBookedSpace { get; set; }
        public bool ShowInfoOnly { get; set; }
        public bool ShowWait { get; set; }
        public bool ShowCancel { get; set; }
        public bool ExcludeReconfirmDateStatuses { get; set; }

    }
    
}
