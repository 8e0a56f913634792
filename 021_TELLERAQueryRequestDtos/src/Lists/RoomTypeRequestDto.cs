/*
 * Extends the inherited list filters with one ShowParentsOnly flag, which starts false.
 */
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Contracts;

namespace TELLERA.QueryRequestDtos.Lists
{
    public class RoomTypeRequestDto : ListRequestDto
    {
        public bool ShowParentsOnly { get; set; }
    }

}
