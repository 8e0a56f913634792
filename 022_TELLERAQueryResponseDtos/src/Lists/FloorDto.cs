/*
 * IListDto entry that adds an integer SeqNo; this class does not sort by it or check its range.
 */
using TELLERA.QueryResponseDtos.Contracts;

namespace TELLERA.QueryResponseDtos.Lists
{
    public class FloorDto:IListDto
    {
        public string Description { get; set; }
        public int ID { get; set; }
        public bool Active { get; set; }
        public int SeqNo { get; set; }
    }
}
