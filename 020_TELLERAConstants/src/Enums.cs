/*
 * Groups option enums as nested types of Enums, with each member pinned to an explicit integer so
 * reordering members leaves the underlying values unchanged.
 */
namespace TELLERA.Constants
{
    public class Enums
    {
        public enum AttendeeSearchType
        {
            Group = 0,
            Contact = 1
        }

        public enum BookViewType
        {
            View = 0,
            Area = 1
        }

        public enum EmailRecipientType
        {
            To = 0,
            CC = 1,
            BCC = 2
        }

        public enum EmailSource
        {
            /// <summary>
            /// All is -1, the same value as Numbers.AllId, and no member is 0, so
            /// default(EmailSource) is not a named value.
            /// </summary>
            All = -1,
            Generic = 1,
            Report = 2,
            Confirmation = 3,
            NoShow = 4
        }

        public enum SearchMethod
        {
            Standard = 0, 
            SpecificRoom = 1, 
            BestFit = 2, 
            Conflict = 3
        }

        public enum StatusType
        {
            BookedSpace = -14,
            Wait = -13, 
            Cancel = -12, 
            InfoOnly = -11
        }
    }
}
