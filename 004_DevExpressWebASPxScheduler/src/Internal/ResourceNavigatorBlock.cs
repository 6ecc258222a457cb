/*
 * Places an ASPxResourceNavigator inside the scheduler and copies the scheduler's navigator
 * images, styles and properties onto it. RenderActions ties the block to
 * NotifyResourceIntervalChanged.
 */
namespace DevExpress.Web.ASPxScheduler.Internal {
	using System.Web.UI;
	using DevExpress.Web.ASPxScheduler.Localization;
	using DevExpress.Web.Internal;
	using DevExpress.XtraScheduler;
	using DevExpress.XtraScheduler.Internal.Implementations;
	using DevExpress.Utils;

	public class ResourceNavigatorBlock : ASPxSchedulerControlBlock {
		public ResourceNavigatorBlock(ASPxScheduler owner)
			: base(owner) {
		}
		public override string ContentControlID { get { return "resourceNavigatorBlock"; } }
		public override ASPxSchedulerChangeAction RenderActions { get { return ASPxSchedulerChangeAction.NotifyResourceIntervalChanged; } }
		protected internal ASPxResourceNavigator ResourceNavigator { get; private set; }
		protected internal override void CreateControlHierarchyCore(Control parent) {
			// The navigator is created even when the block is hidden, so
			// PrepareControlHierarchyCore can always assign to it. It is only attached to the page
			// when visible.
			ResourceNavigator = CreateResourceNavigator();
			if (IsBlockVisible) {
				SetupRelatedControl(ResourceNavigator);
				parent.Controls.Add(ResourceNavigator);
			}
		}
		protected virtual ASPxResourceNavigator CreateResourceNavigator() {
			return new ASPxResourceNavigator();
		}
		protected internal override void FinalizeCreateControlHierarchyCore(Control parent) {
		}
		protected internal override void PrepareControlHierarchyCore() {
			// Images, styles and properties are all copied from the owning scheduler each time the
			// hierarchy is prepared, so settings made on the navigator instance directly are
			// overwritten.
			ResourceNavigator.Images.Assign(Owner.Images.ResourceNavigator);
			ResourceNavigator.Styles.Assign(Owner.Styles.ResourceNavigator);
			ResourceNavigator.Properties.Assign(Owner.ResourceNavigator);
		}
	}
}
