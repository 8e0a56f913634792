/*
 * Describes a process template attached to a WebUser: whether it is enabled for the web app and
 * mobile devices, whether it allows personalization, and the status ids for request, reserve,
 * cancel and conflict.
 */
namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
    public class WebProcessTemplate
    {
        // typeof int = int32
        public bool allowPersonalization { get; set; }
        public int cancelStatusId { get; set; }
        public int conflictStatusId { get; set; }
        public int id { get; set; }
        public bool mobileDeviceEnabled { get; set; }
        public int requestStatusId { get; set; }
        public int reserveStatusId { get; set; }
        public bool webappEnabled { get; set; }
    }
}
