/*
 * Fetches standard room availability through DataConverter.GetDataSetDto, which sends no token. It
 * then builds a DataSet holding the rooms as table Data and the conflicts as Data1. MinCapacity
 * and MaxCapacity are then renamed through Translation.Translate in both tables; a table lacking
 * either column is left as is.
 */
using System.Data;
using System.Linq;
using TELLERA.QueryRequestDtos.Reservations;
using TELLERA.QueryResponseDtos.Reservations;

namespace TELLERA.AppFacadeTranslator
{
    public static class ReservationWizard
    {
        public static DataSet GetWizardStandardRoomAvailability(ReservationWizardRoomSearchRequestDto requestDto)
        {
            var response = DataConverter.GetDataSetDto<ReservationWizardStandardSearchResultsDto>("GetWizardStandardRoomAvailability", requestDto);
            var dataset = new DataSet("Data");

            dataset.Tables.Add(DataConverter.ToDataTable(response.Rooms.ToList(), "Data"));
            dataset.Tables.Add(DataConverter.ToDataTable(response.Conflicts.ToList(), "Data1"));
            foreach (DataTable dt in dataset.Tables)
            {
                DataConverter.FixColumnName(dt, "MinCapacity");
                DataConverter.FixColumnName(dt, "MaxCapacity");
            }

            return dataset;
        }
    }
}
