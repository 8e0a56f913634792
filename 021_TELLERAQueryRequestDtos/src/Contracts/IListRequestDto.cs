using TELLERA.Kernel;

namespace TELLERA.QueryRequestDtos.Contracts
{
    /// <summary>
    /// Interface for the dtos that are used to get list data.
    /// </summary>
    public interface IListRequestDto
    {
        /// <summary>
        /// Only ListRequestDto is shown implementing this contract. The -9999 starting IDs come
        /// from its constructor, not from this interface.
        /// </summary>
        bool ShowAll { get; set; }
        bool ShowNone { get; set; }
        bool ShowActive { get; set; }
        bool ShowInactive { get; set; }
        int IncludeID { get; set; }
        int ExcludeID { get; set; }
    }
   
}
