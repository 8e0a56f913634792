/*
 * Bundles the Rooms and Conflicts sequences of one search; either one is null if it is never
 * assigned.
 */
using System.Collections.Generic;

namespace TELLERA.QueryResponseDtos.Reservations
{
    public class ReservationWizardStandardSearchResultsDto
    {
        public IEnumerable<ReservationWizardStandardRoomAvailableDto> Rooms { get; set; }
        public IEnumerable<ReservationWizardStandardConflictDto> Conflicts { get; set; }
    }
}
