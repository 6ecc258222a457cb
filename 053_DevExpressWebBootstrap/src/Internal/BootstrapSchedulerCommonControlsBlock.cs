/*
 * Common-controls block for the Bootstrap scheduler. After the base preparation it adds a
 * Bootstrap CSS class and marks the selection div as an active table element; it applies no inline
 * styles.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	using System.Web.UI;
	using DevExpress.Web;
	using DevExpress.Web.ASPxScheduler;
	using DevExpress.Web.ASPxScheduler.Internal;
	using DevExpress.Web.Internal;
	
	public class BootstrapSchedulerCommonControlsBlock : CommonControlsBlock {
		public new BootstrapScheduler Owner { get { return (BootstrapScheduler)base.Owner; } }
		public BootstrapSchedulerCommonControlsBlock(BootstrapScheduler scheduler) : base(scheduler) {}
		protected internal override void PrepareControlHierarchyCore() {
			base.PrepareControlHierarchyCore();
			RenderUtils.AppendDefaultDXClassName(ContentControl, "dxbs-sc-ccblock");
			BootstrapRenderUtils.SetRenderElement(SelectionDiv, BootstrapRenderElement.TableActive);
		}
		/// <summary>
		/// Empty override, so the base block sets no inline styles on its inner controls.
		/// </summary>
		protected override void SetInlineStylesToInnerControls() { }
	}
}
