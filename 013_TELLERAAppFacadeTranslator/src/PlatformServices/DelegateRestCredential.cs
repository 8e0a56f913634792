/*
 * A REST credential that also carries a reference to a parent credential.
 */
namespace TELLERA.AppFacadeTranslator.PlatformServices
{
	public class DelegateRestCredential : RestCredential
	{
		public RestCredential ParentCredential { get; set; }
	}
}
