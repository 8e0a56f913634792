/*
 * IListDto entry that adds an AllowWebRequest flag, which reads as false when never assigned.
 */
using TELLERA.QueryResponseDtos.Contracts;

namespace TELLERA.QueryResponseDtos.Lists
{
    public class SetupTypeDto:IListDto
    {
        public string Description { get; set; }
        public int ID { get; set; }
        public bool Active { get; set; }
        public bool AllowWebRequest { get; set; }
    }
}
