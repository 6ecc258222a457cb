/*
 * Renders a badge as a span whose only children are an optional icon element and an optional text
 * span, each created only when the properties hold a non-empty icon CSS class or non-empty text.
 * Creation and preparation are split: CreateControlHierarchy builds the child controls and stores
 * them in properties, then PrepareControlHierarchy fills in classes and text for whichever of them
 * exist.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	public class BootstrapBadgeControl : ASPxInternalWebControl {
		public BootstrapBadgeControl(BootstrapBadgeProperties properties) {
			Properties = properties;
		}
		protected bool EncodeHtml { get; private set; }
		protected BootstrapBadgeProperties Properties { get; private set; }
		protected WebControl TextContainer { get; private set; }
		protected LiteralControl TextControl { get; private set; }
		protected WebControl IconControl { get; private set; }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Span; } }
		protected override void ClearControlFields() {
			TextContainer = null;
			TextControl = null;
			IconControl = null;
		}
		/// <summary>
		/// The icon is added before the text, so it always renders to the left of the text inside
		/// the badge span.
		/// </summary>
		protected override void CreateControlHierarchy() {
			if(HasIconControl()) {
				IconControl = BootstrapRenderUtils.CreateIconControl();
				Controls.Add(IconControl);
			}
			if(HasTextControl()) {
				TextContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
				Controls.Add(TextContainer);
				TextControl = RenderUtils.CreateLiteralControl();
				TextContainer.Controls.Add(TextControl);
			}
		}
		protected override void PrepareControlHierarchy() {
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Badge);
			RenderUtils.AppendDefaultDXClassName(this, Properties.CssClass);
			// A null field here means the matching child was not created, so preparation skips it.
			if(IconControl != null) {
				BootstrapRenderUtils.PrepareIconControl(IconControl, Properties.IconCssClass, false, DesignMode);
				RenderUtils.AppendDefaultDXClassName(IconControl, "image");
			}
			if(TextControl != null) {
				// Creation is gated on Properties.Text, but the rendered text comes from
				// GetBadgeText(), with whitespace protected for HTML output.
				TextControl.Text = RenderUtils.ProtectTextWhitespaces(Properties.GetBadgeText());
			}
		}
		protected bool HasTextControl() {
			return !string.IsNullOrEmpty(Properties.Text);
		}
		protected bool HasIconControl() {
			return !string.IsNullOrEmpty(Properties.IconCssClass);
		}
	}
}
