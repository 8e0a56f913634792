/*
 * Area entry that does not implement IListDto, so it has no Active flag; instead it carries
 * DisplayOnWeb and Selected flags.
 */
namespace TELLERA.QueryResponseDtos.Lists
{
    public class AreaDto
    {
        public string Description { get; set; }
        public int ID { get; set; }
        public bool DisplayOnWeb { get; set; }
        public bool Selected { get; set; }
    }
}
