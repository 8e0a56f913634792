/*
 * Base implementation of IListDto made only of auto-properties; AccountDto and
 * ReservationWizardTemplateDto inherit it without adding members.
 */
using TELLERA.QueryResponseDtos.Contracts;

namespace TELLERA.QueryResponseDtos.Lists
{
    public class ListDto:IListDto
    {
        public string Description { get; set; }
        public int ID { get; set; }
        public bool Active { get; set; }
    }
}
