/*
 * Implements IListDto through its own properties instead of deriving from ListDto, and adds a
 * TiedToResource flag.
 */
using TELLERA.QueryResponseDtos.Contracts;

namespace TELLERA.QueryResponseDtos.Lists
{
    public class FeatureDto:IListDto
    {
        public string Description { get; set; }
        public int ID { get; set; }
        public bool Active { get; set; }
        public bool TiedToResource { get; set; }
    }
}
