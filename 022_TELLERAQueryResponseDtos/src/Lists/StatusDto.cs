/*
 * IListDto entry that adds an integer StatusTypeID and the ReconfirmDate and CommitInventory
 * flags; any of these left unset reads as zero or false.
 */
using TELLERA.QueryResponseDtos.Contracts;

namespace TELLERA.QueryResponseDtos.Lists
{
    public class StatusDto:IListDto
    {
        public string Description { get; set; }
        public int ID { get; set; }
        public bool Active { get; set; }
        public int StatusTypeID { get; set; }
        public bool ReconfirmDate { get; set; }
        public bool CommitInventory { get; set; }
    }
}
