/*
 * Common contract for list entries that carry an ID, a description and an active flag.
 */
namespace TELLERA.QueryResponseDtos.Contracts
{
    public interface IListDto
    {
        int ID { get; set; }
        string Description { get; set; }
        bool Active { get; set; }
    }
}
