/*
 * Base list request holding the shared show flags, include and exclude IDs and user ID, which
 * several list DTOs inherit along with its defaults.
 */
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Contracts;

namespace TELLERA.QueryRequestDtos.Lists
{
    public class ListRequestDto : IListRequestDto, ITelleraQuery
    {
        /// <summary>
        /// Sets ShowActive and ShowNone to true and both ID filters to -9999. ShowAll, ShowInactive
        /// and UserID stay false and zero, and derived DTOs get the same values through the
        /// implicit base call.
        /// </summary>
        public ListRequestDto()
        {
            ShowActive = true;
            ShowNone = true;
            IncludeID = -9999;
            ExcludeID = -9999;
        }
        public string TempConnectionString { get; set; }
        public bool ShowAll { get; set; }
        public bool ShowNone { get; set; }
        public bool ShowActive { get; set; }
        public bool ShowInactive { get; set; }
        public int IncludeID { get; set; }
        public int ExcludeID { get; set; }
        public int UserID { get; set; }
    }  
}
