/*
 * Renders the ordinary (ellipsis) button of a Bootstrap button editor. It passes a template and a
 * true flag to the shared base. It takes its icon class and render option from the button itself.
 * After the base prepares the hierarchy, it marks the element as a Bootstrap button. It adds an
 * aria-label and text-with-icon classes where they apply.
 */
namespace DevExpress.Web.Bootstrap {
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	public class BootstrapEditButtonControl : BootstrapEditButtonControlBase {
		public BootstrapEditButtonControl(BootstrapEditButton button, BootstrapButtonEditCssClasses editorCssClasses, bool encodeHtml,
				System.Web.UI.ITemplate template)
			: base(button, editorCssClasses, encodeHtml, template, true) {
		}

		protected BootstrapEditButton Button {
			get { return (BootstrapEditButton)base.Button; }
			set { base.Button = value; }
		}
		protected override string ButtonCssClass {
			get {
				return EditorCssClasses.GetEditButtonCssClass();
			}
		}
		protected override string DefaultIconCssClass {
			get {
				return EditorCssClasses.GetIconCssClassForRender("IconEllipsis");
			}
		}
		protected override string IconCssClass {
			// The icon class comes from the button's own setting rather than from the editor CSS
			// classes.
			get { return Button.IconCssClass; }
		}

		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// Uses the render option from GetRenderOption, which returns the button's own
			// RenderOption.
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Button, GetRenderOption(), false);

			if(Button.AccessibilityCompliant) {
				RenderUtils.SetStringAttribute(this, "aria-label", AccessibilityUtils.ButtonEditEllipsisButtonAltText);
			}

			// The extra classes are added only when the base created both a text child and an icon
			// child, so an icon-only or text-only button keeps its plain classes.
			if (TextControl != null && IconControl != null) {
				RenderUtils.AppendDefaultDXClassName(this, "text-icon");
				RenderUtils.AppendDefaultDXClassName(IconControl, "image");
			}
		}
		protected override BootstrapRenderOption GetRenderOption() {
			return Button.RenderOption;
		}
	}
}
