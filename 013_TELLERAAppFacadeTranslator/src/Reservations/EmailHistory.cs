/*
 * Fetches email history as a DataView through DataConverter.GetData, then renames every column of
 * its table through Translation.Translate.
 */
using System.Data;
using TELLERA.QueryRequestDtos.Reservations;
using TELLERA.QueryResponseDtos.Reservations;

namespace TELLERA.AppFacadeTranslator.Reservations
{
    public static class EmailHistory
    {
        public static DataView GetEmails(EmailHistoryRequestDto requestDto)
        {
            var dataview = DataConverter.GetData<EmailHistoryResponseDto>("GetEmailHistory", requestDto);
            DataConverter.FixAllColumns(dataview.Table);
            return dataview;
        }
    }
}
