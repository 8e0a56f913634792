/*
 * Each method fetches one lookup list by passing its request DTO to DataConverter.GetData with a
 * fixed service method name and the DTO type to flatten into a DataView. The methods inherit
 * GetData's behavior: the stored login token is sent, and a 401 triggers one new login and retry.
 * Accounts and ReservationWizardTemplates share ListDto, so their views have the same columns.
 */
using System.Data;
using TELLERA.QueryRequestDtos.Lists;
using TELLERA.QueryResponseDtos.Lists;

namespace TELLERA.AppFacadeTranslator
{

    public static class List
    {
        public static DataView Accounts(ListRequestDto requestDto)
        {
            return DataConverter.GetData<ListDto>("GetAccounts", requestDto);
        }

        public static DataView Attendees(AttendeeRequestDto requestDto)
        {
            var dt = DataConverter.GetData<AttendeeDto>("GetAttendees", requestDto);
            // Renames only the EmailAddress column, through Translation.Translate, on the table
            // behind the view. The view shows the new name because it wraps that same table.
            DataConverter.FixColumnName(dt.Table, "EmailAddress");
            return dt;
        }

        public static DataView Areas(AreaRequestDto requestDto)
        {
            return DataConverter.GetData<AreaDto>("GetAreas", requestDto);
        }

        public static DataView Buildings(BuildingRequestDto requestDto)
        {
            return DataConverter.GetData<BuildingDto>("GetBuildings", requestDto);
        }

        public static DataView Features(ListRequestDto requestDto)
        {
            return DataConverter.GetData<FeatureDto>("GetFeatures", requestDto);
        }

        public static DataView Floors(FloorRequestDto requestDto)
        {
            return DataConverter.GetData<FloorDto>("GetFloors", requestDto);
        }

        public static DataView ReservationWizardTemplates(ListRequestDto requestDto)
        {
            return DataConverter.GetData<ListDto>("GetReservationWizardTemplates", requestDto);
        }

        public static DataView RoomTypes(RoomTypeRequestDto requestDto)
        {
            return DataConverter.GetData<RoomTypeDto>("GetRoomTypes", requestDto);
        }

        public static DataView SetupTypes(SetupTypeRequestDto requestDto)
        {
            return DataConverter.GetData<SetupTypeDto>("GetSetupTypes", requestDto);
        }

        public static DataView Statuses(StatusRequestDto requestDto)
        {
            return DataConverter.GetData<StatusDto>("GetStatuses", requestDto);
        }

        public static DataView TimeZones(TimeZoneRequestDto requestDto)
        {
            return DataConverter.GetData<TimeZoneDto>("GetTimeZones", requestDto);
        }

        public static DataView Views(ViewRequestDto requestDto)
        {
            return DataConverter.GetData<ViewDto>("GetViews", requestDto);
        }
    }
}
