/*
 * Renders a Bootstrap single-line text editor as a root div holding an optional caption, a wrapper
 * div with an input element, and an optional error element. CreateControlHierarchy builds the tree
 * and stores its parts in properties. PrepareControlHierarchy then sets classes, error states and
 * the input attributes on those parts. ClearControlFields nulls the references between rebuilds.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapTextBoxControl : ASPxInternalWebControl {
		protected WebControl InputContainerControl { get; set; }
		protected WebControl InputControl { get; set; }
		protected WebControl FeedbackControl { get; set; }
		protected WebControl CaptionControl { get; set; }
		protected BootstrapTextBox TextBox { get; private set; }
		public BootstrapTextBoxControl(BootstrapTextBox textBox)
			: base() {
			this.TextBox = textBox;
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		protected override void ClearControlFields() {
			this.InputContainerControl = null;
			this.InputControl = null;
			this.FeedbackControl = null;
			this.CaptionControl = null;
		}
		protected override void CreateControlHierarchy() {
			if (!string.IsNullOrEmpty(TextBox.Caption))
				this.CaptionControl = new BootstrapEditCaptionControl(TextBox.HtmlEncode(TextBox.GetActualCaption()),
					TextBox.GetAssociatedControlID(), TextBox.CaptionSettings.Hidden, TextBox.HtmlEncode(TextBox.GetRequiredMark()), TextBox.HtmlEncode(TextBox.GetOptionalMark()));
			bool renderCaptionBefore = TextBox.CaptionSettings.Position == BootstrapCaptionPosition.Before;
			// A caption positioned before the input is added first; otherwise it is appended after
			// the input container.
			if (CaptionControl != null)
				if (renderCaptionBefore) Controls.Add(CaptionControl);
			this.InputContainerControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			Controls.Add(InputContainerControl);
			this.InputControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Input);
			InputContainerControl.Controls.Add(InputControl);
			// With an error frame, image-with-tooltip mode puts an error image in a feedback span,
			// None adds nothing, and every other mode adds an error text control inside the
			// container.
			if (TextBox.IsErrorFrameRequired)
				switch (TextBox.ValidationSettings.ErrorDisplayMode) {
					case ErrorDisplayMode.None:
						break;
					case ErrorDisplayMode.ImageWithTooltip:
						this.FeedbackControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
						BootstrapEditErrorImageControl errorImageControl = new BootstrapEditErrorImageControl(TextBox);
						FeedbackControl.Controls.Add(errorImageControl);
						InputContainerControl.Controls.Add(FeedbackControl);
						break;
					default:
						InputContainerControl.Controls.Add(new BootstrapEditErrorTextControl(TextBox));
						break;
				}
			if (CaptionControl != null && !renderCaptionBefore) Controls.Add(CaptionControl);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// The text box's attributes land on the root, then TabIndex and AccessKey are cleared
			// there because PrepareInput puts them on the input.
			RenderUtils.AssignAttributes(TextBox, this);
			TabIndex = 0;
			AccessKey = string.Empty;
			RenderUtils.AppendDefaultDXClassName(this, TextBox.CssClasses.GetTextBoxCssClass());
			RenderUtils.SetVisibility(this, TextBox.IsClientVisible(), setHidden: true);
			// An error shows when the text box is invalid, or in design mode when ShowErrorFrame
			// is set.
			bool hasError = (TextBox.DesignMode && TextBox.ShowErrorFrame) || !TextBox.IsValid;
			if (TextBox.IsErrorFrameRequired && hasError) {
				// Bootstrap 4 marks the input as invalid, and the feedback span too in image mode;
				// other modes put the HasError state on the root.
				if (BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap4) {
					BootstrapRenderUtils.SetRenderElement(InputControl, BootstrapRenderElement.InvalidFormControl);
					if (FeedbackControl != null && TextBox.ValidationSettings.ErrorDisplayMode == ErrorDisplayMode.ImageWithTooltip) {
						BootstrapRenderUtils.SetRenderElement(FeedbackControl, BootstrapRenderElement.InvalidFeedback);
					}
				}
				else {
					BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.HasError);
				}
			}
			if (CaptionControl != null) {
				RenderUtils.AppendDefaultDXClassName(CaptionControl, TextBox.CssClasses.GetCssClassForRender("Caption"));
			}
			PrepareInputContainerControl();
		}
		protected void PrepareInputContainerControl() {
			if (FeedbackControl != null)
				BootstrapRenderUtils.SetRenderElement(FeedbackControl, BootstrapRenderElement.FormControlFeedback);
			PrepareInput();
		}
		protected void PrepareInput() {
			// The input always gets the fixed ID "I" within its naming container.
			InputControl.ID = "I";
			InputControl.AccessKey = TextBox.AccessKey;
			InputControl.TabIndex = TextBox.TabIndex;
			BootstrapRenderUtils.SetRenderElement(InputControl, BootstrapRenderElement.FormControl);
			RenderUtils.SetStringAttribute(InputControl, "type", TextBox.Password ? "password" : "text");
			// The name attribute, and with it the posted value, is emitted only when the value is
			// sent to the server and a UniqueID exists.
			if (TextBox.SendValueToServer && !string.IsNullOrEmpty(TextBox.UniqueID))
				RenderUtils.SetStringAttribute(InputControl, "name", TextBox.UniqueID);
			RenderUtils.SetAttribute(InputControl, "value", CommonUtils.ValueToString(TextBox.GetInputText()), "");
			// When disabled state is rendered as readonly, a disabled text box gets readonly, as
			// does one that disallows user input; otherwise disabled and readonly are set
			// independently.
			if (TextBox.UseReadOnlyForDisabled()) {
				if (TextBox.ReadOnly || !TextBox.IsUserInputAllowed() || !TextBox.IsEnabled())
					RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
			}
			else {
				if (!TextBox.IsEnabled())
					RenderUtils.SetStringAttribute(InputControl, "disabled", "disabled");
				if (TextBox.ReadOnly || !TextBox.IsUserInputAllowed())
					RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
			}
			// maxlength is written only for a positive MaxLength and only when mask capabilities
			// are off.
			if (TextBox.MaxLength > 0 && !TextBox.IsMaskCapabilitiesEnabled())
				RenderUtils.SetStringAttribute(InputControl, "maxlength", TextBox.MaxLength.ToString());
		}
	}
}
