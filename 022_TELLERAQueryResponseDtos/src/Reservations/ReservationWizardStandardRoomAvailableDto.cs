/*
 * One entry of the search results' Rooms list, with the same room, building and capacity fields as
 * the conflict entry, plus selection, availability, associated-room and building-hours data.
 */
namespace TELLERA.QueryResponseDtos.Reservations
{
    public class ReservationWizardStandardRoomAvailableDto
    {
        public string Room { get; set; }
        public string Description { get; set; }
        public string BuildingDescription { get; set; }
        /// <summary>
        /// Like MinCapacity, null stays distinct from zero, which a plain int could not express.
        /// </summary>
        public int? MinCapacity { get; set; }
        public int? MaxCapacity { get; set; }
        public int ID { get; set; }
        public int BuildingID { get; set; }
        public int RecordType { get; set; }
        public bool Selected { get; set; }
        public bool Available { get; set; }
        public int AssociatedRoomID { get; set; } 
        public bool ExceedsBuildingHours { get; set; }
        public bool AvailableAllDay { get; set; } 
        public int SeqNo { get; set; }
        public string Alert { get; set; }

    }
}
