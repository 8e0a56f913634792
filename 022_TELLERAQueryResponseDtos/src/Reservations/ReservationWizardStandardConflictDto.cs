/*
 * One entry of the search results' Conflicts list; it repeats the room, building, capacity, SeqNo
 * and Alert fields of the available-room entry.
 */
using TELLERA.QueryResponseDtos.Reservations;

namespace TELLERA.QueryResponseDtos.Reservations
{
    public class ReservationWizardStandardConflictDto
    {
        public string Room { get; set; }
        public string Description { get; set; }
        public string BuildingDescription { get; set; }
        /// <summary>
        /// Nullable, so a missing capacity stays null instead of reading as zero.
        /// </summary>
        public int? MinCapacity { get; set; }
        public int? MaxCapacity { get; set; }
        public int ID { get; set; }
        public int BuildingID { get; set; }
        public int SeqNo { get; set; }
        public string Alert { get; set; }
    }
}
