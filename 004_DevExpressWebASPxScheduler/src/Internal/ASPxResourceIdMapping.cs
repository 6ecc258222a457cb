/*
 * Name always reads "ResourceId"; assignments to it are ignored.
 */
namespace DevExpress.Web.ASPxScheduler.Internal {
	using DevExpress.XtraScheduler.Native;
	public class ASPxResourceIdMapping : ResourceIdMapping {
		public override string Name {
			get { return "ResourceId"; }
			set {}
		}
	}
}
