/*
 * Adds a BuildingID, which starts at zero, to the inherited list filters.
 */
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Contracts;

namespace TELLERA.QueryRequestDtos.Lists
{
    public class FloorRequestDto : ListRequestDto
    {
        public int BuildingID { get; set; }
    }
    
}
