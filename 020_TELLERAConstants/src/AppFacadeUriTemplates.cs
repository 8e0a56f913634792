/*
 * Holds string constants whose values each match their own identifier, in two groups: generic data
 * operations, then domain lookups plus Login. Because they are const, the strings are copied into
 * each assembly that uses them at compile time, so changing a value needs those assemblies
 * rebuilt.
 */
namespace TELLERA.Constants
{
    public static class AppFacadeUriTemplates
    {
        /// <summary>
        /// Generic database operations; GetDataTable, GetDataSet and Execute each have a Verified
        /// counterpart with its own distinct string.
        /// </summary>
        public const string Install = "Install";
        public const string GetVersion = "GetVersion";
        public const string GetDatabaseInfo = "GetDatabaseInfo";
        public const string GetDataTable = "GetDataTable";
        public const string GetDataTableVerified = "GetDataTableVerified";
        public const string GetSchemaTable = "GetSchemaTable";
        public const string GetDataSet = "GetDataSet";
        public const string GetDataSetVerified = "GetDataSetVerified";
        public const string Execute = "Execute";
        public const string ExecuteVerified = "ExecuteVerified";


        /// <summary>
        /// Domain lookups and Login; GetEmailHistory2 is a separate string from GetEmailHistory,
        /// not an alias for it.
        /// </summary>
        public const string GetAccounts = "GetAccounts";
        public const string GetAreas = "GetAreas";
        public const string GetAttendees = "GetAttendees";
        public const string GetBuildings = "GetBuildings";
        public const string GetEmailHistory = "GetEmailHistory";
        public const string GetEmailHistory2 = "GetEmailHistory2";
        public const string GetFeatures = "GetFeatures";
        public const string GetFloors = "GetFloors";
        public const string GetReservationWizardTemplates = "GetReservationWizardTemplates";
        public const string GetRoomTypes = "GetRoomTypes";
        public const string GetSetupTypes = "GetSetupTypes";
        public const string GetStatuses = "GetStatuses";
        public const string GetViews = "GetViews";
        public const string GetTimeZones = "GetTimeZones";
        public const string GetWizardStandardRoomAvailability = "GetWizardStandardRoomAvailability";
        public const string Login = "Login";
    }
}
