/*
 * Renders the div that wraps an editor button inside a Bootstrap input group. The div is marked as
 * a prepended or appended button, and also as an addon when requested. Its client visibility
 * follows the button, and a disabled state is applied when the button is disabled.
 */
namespace DevExpress.Web.Bootstrap {
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	public class BootstrapInputGroupButtonControl : ASPxInternalWebControl {
		public BootstrapInputGroupButtonControl(bool isAddon, EditButton button, bool isPrepend) {
			IsAddon = isAddon;
			IsPrepend = isPrepend;
			Button = button;
			// Seeded from the button's Enabled flag. Internal code may overwrite it before
			// rendering, and PrepareControlHierarchy reads it then.
			IsDisabled = !button.Enabled;
		}
		protected internal bool IsDisabled { get; set; }
		protected bool IsAddon { get; private set; }
		protected bool IsPrepend { get; private set; }
		protected EditButton Button { get; private set; }
		protected override bool HasRootTag() {
			return true;
		}
		protected override System.Web.UI.HtmlTextWriterTag TagKey { get { return System.Web.UI.HtmlTextWriterTag.Div; } }
		protected override void PrepareControlHierarchy() {
			BootstrapRenderUtils.SetRenderElement(this,
				IsPrepend ? BootstrapRenderElement.InputGroupPrependButton : BootstrapRenderElement.InputGroupAppendButton);
			// The addon element is applied in addition to the prepend or append element already
			// set, not instead of it.
			if(IsAddon)
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.InputGroupAddon);
			RenderUtils.SetVisibility(this, Button.ClientVisible, true);

			if(IsDisabled) {
				BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.Disabled);
			}
		}
	}
}
