/*
 * Renders a Bootstrap multi-line text editor as a root div holding an optional caption, a wrapper
 * div, and a textarea whose content is a literal text child. CreateControlHierarchy builds the
 * tree and picks the error element from the validation settings. PrepareControlHierarchy then
 * applies classes, error states, the textarea attributes and its text to the controls stored in
 * the properties. ClearControlFields resets those references to null between rebuilds.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapMemoControl : ASPxInternalWebControl {
		protected WebControl InputContainerControl { get; set; }
		protected WebControl TextAreaControl { get; set; }
		/// <summary>
		/// Literal child of the textarea; PrepareTextArea fills it with the encoded input text.
		/// </summary>
		protected LiteralControl TextControl { get; set; }
		protected WebControl FeedbackControl { get; set; }
		protected WebControl CaptionControl { get; set; }
		protected BootstrapMemo Memo { get; private set; }
		public BootstrapMemoControl(BootstrapMemo memo)
			: base() {
			this.Memo = memo;
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		protected override void ClearControlFields() {
			this.InputContainerControl = null;
			this.TextAreaControl = null;
			this.TextControl = null;
			this.FeedbackControl = null;
			this.CaptionControl = null;
		}
		protected override void CreateControlHierarchy() {
			if (!string.IsNullOrEmpty(Memo.Caption))
				this.CaptionControl = new BootstrapEditCaptionControl(Memo.HtmlEncode(Memo.GetActualCaption()),
					Memo.GetAssociatedControlID(), Memo.CaptionSettings.Hidden, Memo.HtmlEncode(Memo.GetRequiredMark()), Memo.HtmlEncode(Memo.GetOptionalMark()));
			bool renderCaptionBefore = Memo.CaptionSettings.Position == BootstrapCaptionPosition.Before;
			// A caption positioned before the input is added first; otherwise it is appended after
			// the input container.
			if (CaptionControl != null)
				if (renderCaptionBefore) Controls.Add(CaptionControl);
			InputContainerControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			Controls.Add(InputContainerControl);
			this.TextAreaControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Textarea);
			InputContainerControl.Controls.Add(TextAreaControl);
			this.TextControl = RenderUtils.CreateLiteralControl();
			TextAreaControl.Controls.Add(TextControl);
			// With an error frame, image-with-tooltip mode puts an error image in a feedback span,
			// None adds nothing, and every other mode adds an error text control inside the
			// container.
			if (Memo.IsErrorFrameRequired)
				switch (Memo.ValidationSettings.ErrorDisplayMode) {
					case ErrorDisplayMode.None:
						break;
					case ErrorDisplayMode.ImageWithTooltip:
						this.FeedbackControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
						BootstrapEditErrorImageControl errorImageControl = new BootstrapEditErrorImageControl(Memo);
						FeedbackControl.Controls.Add(errorImageControl);
						InputContainerControl.Controls.Add(FeedbackControl);
						break;
					default:
						InputContainerControl.Controls.Add(new BootstrapEditErrorTextControl(Memo));
						break;
				}
			if (CaptionControl != null && !renderCaptionBefore) Controls.Add(CaptionControl);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// The memo's attributes land on the root, then TabIndex and AccessKey are cleared
			// there because PrepareTextArea puts them on the textarea.
			RenderUtils.AssignAttributes(Memo, this);
			TabIndex = 0;
			AccessKey = string.Empty;
			RenderUtils.AppendDefaultDXClassName(this, Memo.CssClasses.GetMemoCssClass());
			RenderUtils.SetVisibility(this, Memo.IsClientVisible(), setHidden: true);
			// An error shows when the memo is invalid, or in design mode when ShowErrorFrame is
			// set.
			bool hasError = (Memo.DesignMode && Memo.ShowErrorFrame) || !Memo.IsValid;
			if (Memo.IsErrorFrameRequired && hasError) {
				// Bootstrap 4 marks the textarea as invalid, and the feedback span too in image
				// mode; other modes put the HasError state on the root.
				if (BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap4) {
					BootstrapRenderUtils.SetRenderElement(TextAreaControl, BootstrapRenderElement.InvalidFormControl);
					if (FeedbackControl != null && Memo.ValidationSettings.ErrorDisplayMode == ErrorDisplayMode.ImageWithTooltip) {
						BootstrapRenderUtils.SetRenderElement(FeedbackControl, BootstrapRenderElement.InvalidFeedback);
					}
				}
				else {
					BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.HasError);
				}
			}
			if (CaptionControl != null) {
				RenderUtils.AppendDefaultDXClassName(CaptionControl, Memo.CssClasses.GetCssClassForRender("Caption"));
			}
			PrepareInputContainerControl();
		}
		protected void PrepareInputContainerControl() {
			// The feedback span exists only in image-with-tooltip mode with an error frame, hence
			// the null check.
			if (FeedbackControl != null)
				BootstrapRenderUtils.SetRenderElement(FeedbackControl, BootstrapRenderElement.FormControlFeedback);
			PrepareTextArea();
		}
		protected void PrepareTextArea() {
			TextAreaControl.ID = "I";
			TextAreaControl.AccessKey = Memo.AccessKey;
			TextAreaControl.TabIndex = Memo.TabIndex;
			BootstrapRenderUtils.SetRenderElement(TextAreaControl, BootstrapRenderElement.FormControl);
			// maxlength is written only when the memo reports a native maxlength implementation.
			if (Memo.MaxLengthScriptNativeImplementation())
				RenderUtils.SetStringAttribute(TextAreaControl, "maxlength", Memo.MaxLength.ToString());
			RenderUtils.PrepareTextArea(TextAreaControl, Memo.Columns, Memo.Rows);
			if (Memo.SendValueToServer && !string.IsNullOrEmpty(Memo.UniqueID))
				RenderUtils.SetStringAttribute(TextAreaControl, "name", Memo.UniqueID);
			// When disabled state is rendered as readonly, a disabled memo gets readonly;
			// otherwise disabled and readonly are separate attributes.
			if (Memo.UseReadOnlyForDisabled()) {
				if (Memo.ReadOnly || !Memo.IsEnabled())
					RenderUtils.SetStringAttribute(TextAreaControl, "readonly", "readonly");
			}
			else {
				if (!Memo.IsEnabled())
					RenderUtils.SetStringAttribute(TextAreaControl, "disabled", "disabled");
				if (Memo.ReadOnly)
					RenderUtils.SetStringAttribute(TextAreaControl, "readonly", "readonly");
			}
			// The text is HTML-encoded because it is written as textarea content, not as an
			// attribute value.
			TextControl.Text = Memo.HtmlEncode(Memo.GetInputText());
		}
	}
}
