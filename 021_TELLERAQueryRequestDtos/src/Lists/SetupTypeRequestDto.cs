/*
 * Extends the inherited list filters with a ShowDefault flag that starts false.
 */
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Contracts;

namespace TELLERA.QueryRequestDtos.Lists
{
    public class SetupTypeRequestDto : ListRequestDto
    {
        public bool ShowDefault { get; set; }
    }
    
}
