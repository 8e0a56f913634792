/*
 * View entry with a UserID, a PublicRecord flag and a ViewType, which is a bare integer with no
 * enum attached.
 */
namespace TELLERA.QueryResponseDtos.Lists
{
    public class ViewDto
    {
        public string Description { get; set; }
        public int ID { get; set; }
        public int UserID { get; set; }
        public bool PublicRecord { get; set; }
        public int ViewType { get; set; }
    }
}
