/*
 * Renders an editor's validation error as a span. The error display mode decides whether the span
 * holds an error icon, a text literal, or both. During preparation it picks a Bootstrap element
 * type by version, writes the HTML-encoded error text into the literal and hides the whole span
 * when the editor is not in an error state.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	public class BootstrapEditErrorTextControl : ASPxInternalWebControl {
		public BootstrapEditErrorTextControl(ASPxEdit edit) {
			Edit = edit;
		}

		protected ASPxEdit Edit { get; private set; }
		protected ErrorDisplayMode DisplayMode { get { return Edit.ValidationSettings.ErrorDisplayMode; } }
		protected System.Web.UI.LiteralControl TextLiteralControl { get; set; }
		protected BootstrapEditErrorImageControl IconControl { get; set; }

		protected override bool HasRootTag() {
			return true;
		}
		protected override System.Web.UI.HtmlTextWriterTag TagKey { get { return System.Web.UI.HtmlTextWriterTag.Span; } }

		protected override void ClearControlFields() {
			TextLiteralControl = null;
			IconControl = null;
		}
		protected override void CreateControlHierarchy() {
			// ImageWithText creates both children. ImageWithTooltip creates only the icon, which
			// shows the text as its tooltip. Text creates only the literal. Any other mode creates
			// neither, and the span renders empty.
			bool showIcon = DisplayMode == ErrorDisplayMode.ImageWithText || DisplayMode == ErrorDisplayMode.ImageWithTooltip;
			bool showText = DisplayMode == ErrorDisplayMode.ImageWithText || DisplayMode == ErrorDisplayMode.Text;
			if(showIcon) {
				IconControl = new BootstrapEditErrorImageControl(Edit);
				Controls.Add(IconControl);
			}
			if(showText) {
				TextLiteralControl = new System.Web.UI.LiteralControl();
				Controls.Add(TextLiteralControl);
			}
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AppendDefaultDXClassName(this, "dxbs-edit-error-text");
			// Bootstrap modes above version 3 render as a form-group error, while version 3
			// renders as a help block.
			bool isFormGroup = BootstrapRenderUtils.BootstrapMode > BootstrapModeType.BootstrapVersion3;
			BootstrapRenderUtils.SetRenderElement(this,
				isFormGroup ? BootstrapRenderElement.FormGroupError : BootstrapRenderElement.HelpBlock);

			if(TextLiteralControl != null)
				TextLiteralControl.Text = Edit.HtmlEncode(Edit.ValidationSettings.ErrorText);

			// This is the same error-state test as the image control. Hiding this span also hides
			// the icon nested inside it.
			bool showErrorFrame = (Edit.DesignMode && Edit.ShowErrorFrame) || !Edit.IsValid;
			if(!showErrorFrame)
				BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.Hidden);
		}
	}
}
