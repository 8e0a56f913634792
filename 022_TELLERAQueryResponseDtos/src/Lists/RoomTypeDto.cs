/*
 * IListDto entry that adds a ParentID; since it is a non-nullable int, it reads as zero when never
 * set.
 */
using TELLERA.QueryResponseDtos.Contracts;

namespace TELLERA.QueryResponseDtos.Lists
{
    public class RoomTypeDto:IListDto
    {
        public string Description { get; set; }
        public int ID { get; set; }
        public bool Active { get; set; }
        public int ParentID { get; set; }
    }
}
