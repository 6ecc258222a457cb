/*
 * Renders the clear button of a Bootstrap button editor. It hands the button and the CSS classes
 * to the shared edit-button base with no template and a false flag, and it supplies the
 * clear-specific class names for the button and its icon. It shows an icon with no text. When the
 * button is enabled and accessibility-compliant, it adds button ARIA attributes.
 */
namespace DevExpress.Web.Bootstrap {
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	public class BootstrapClearButtonControl : BootstrapEditButtonControlBase {
		public BootstrapClearButtonControl(BootstrapClearButton button, BootstrapButtonEditCssClasses editorCssClasses, bool encodeHtml)
			: base(button, editorCssClasses, encodeHtml, null, false) { }

		protected BootstrapClearButton Button {
			get { return (BootstrapClearButton)base.Button; }
			set { base.Button = value; }
		}
		protected override string ButtonCssClass {
			get { return EditorCssClasses.GetClearButtonCssClass(); }
		}
		protected override string DefaultIconCssClass {
			get { return EditorCssClasses.GetDefaultCssClass("IconClearButton"); }
		}
		protected override string IconCssClass {
			get { return EditorCssClasses.IconClearButton; }
		}

		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// A disabled button gets none of these attributes, so it stays out of the
			// accessibility tree as a button and out of the tab order.
			if(!IsDisabled && Button.AccessibilityCompliant) {
				RenderUtils.SetStringAttribute(this, "role", "button");
				RenderUtils.SetStringAttribute(this,  "aria-label", AccessibilityUtils.ButtonEditClearButtonAltText);
				// A tabindex of 0 puts the element into the normal keyboard tab order.
				RenderUtils.SetAttribute(this, "tabindex", 0, (-1));
			}
		}
		/// <summary>
		/// The clear button never creates a text child, whatever text the button settings hold.
		/// </summary>
		protected override bool HasTextControl() {
			return false;
		}
		protected override bool HasIconControl() {
			// A disabled clear button still renders its icon.
			return base.HasIconControl();
		}
	}
}
