/*
 * Building entry whose TimeZoneID and CurrencySymbolID are plain integers rather than nested
 * objects, so they are not linked to TimeZoneDto or to any currency type.
 */
namespace TELLERA.QueryResponseDtos.Lists
{
    public class BuildingDto
    {
        public string Description { get; set; }
        public int ID { get; set; }
        public int TimeZoneID { get; set; }
        public bool Selected { get; set; }
        public int CurrencySymbolID { get; set; }
    }
}
