/*
 * Builds the HTML for a Bootstrap button editor: an optional caption label, a text input, optional
 * input-group buttons on either side, and a feedback span holding the clear button and error
 * image. The constructor sorts the editor's visible buttons into left and right lists once.
 * CreateControlHierarchy uses those lists and the validation settings to decide which wrapper
 * elements exist. PrepareControlHierarchy runs afterward and sets classes, error states and input
 * attributes on the controls the build step stored in properties. ClearControlFields resets those
 * references to null between rebuilds.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapButtonEditControl : ASPxInternalWebControl {
		protected WebControl CaptionControl { get; set; }
		protected WebControl InputGroupControl { get; set; }
		protected WebControl InputContainerControl { get; set; }
		protected WebControl InputControl { get; set; }
		protected WebControl FeedbackControl { get; set; }
		/// <summary>
		/// The editor whose settings drive every rendering decision; set once in the constructor
		/// and never replaced.
		/// </summary>
		protected BootstrapButtonEdit ButtonEdit { get; private set; }
		public BootstrapButtonEditControl(BootstrapButtonEdit buttonEdit)
			: base() {
			this.ButtonEdit = buttonEdit;
			// Must run here, before any hierarchy build, because CreateControlHierarchy reads
			// LeftButtons and RightButtons and would fail on null lists.
			InitializeCustomButtons();
		}
		protected bool NeedClearButton { get { return ButtonEdit.Properties.IsClearButtonVisible(); } }
		/// <summary>
		/// True only when the editor needs an error frame and shows errors as an image with a
		/// tooltip; in that case the error image goes into the feedback span.
		/// </summary>
		protected bool NeedErrorImageInFeedback {
			get {
				return ButtonEdit.IsErrorFrameRequired && ButtonEdit.ValidationSettings.ErrorDisplayMode == ErrorDisplayMode.ImageWithTooltip;
			}
		}
		/// <summary>
		/// Visible custom buttons split by position, filled once by InitializeCustomButtons;
		/// buttons added to the editor after construction are not picked up.
		/// </summary>
		protected List<BootstrapEditButton> LeftButtons { get; private set; }
		protected List<BootstrapEditButton> RightButtons { get; private set; }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		/// <summary>
		/// Drops references to the child controls so a rebuilt hierarchy does not reuse stale ones.
		/// </summary>
		protected override void ClearControlFields() {
			this.CaptionControl = null;
			this.InputGroupControl = null;
			this.InputContainerControl = null;
			this.InputControl = null;
			this.FeedbackControl = null;
		}
		protected override void CreateControlHierarchy() {
			// The caption is built only for a non-empty Caption, and its text and marks are
			// HTML-encoded before being handed to the caption control.
			if (!string.IsNullOrEmpty(ButtonEdit.Caption))
				this.CaptionControl = new BootstrapEditCaptionControl(ButtonEdit.HtmlEncode(ButtonEdit.GetActualCaption()), ButtonEdit.GetAssociatedControlID(),
					ButtonEdit.CaptionSettings.Hidden, ButtonEdit.HtmlEncode(ButtonEdit.GetRequiredMark()), ButtonEdit.HtmlEncode(ButtonEdit.GetOptionalMark()));
			bool renderCaptionBefore = ButtonEdit.CaptionSettings.Position == BootstrapCaptionPosition.Before;
			// A caption positioned before the input is added first; any other position is added
			// last, after the buttons.
			if (CaptionControl != null)
				if (renderCaptionBefore) Controls.Add(CaptionControl);
			bool hasLeftButtons = LeftButtons.Count > 0;
			bool hasRightButtons = RightButtons.Count > 0;
			// The input group wrapper exists only when at least one visible button exists, and its
			// presence changes the layout decisions below.
			if (hasLeftButtons || hasRightButtons) {
				this.InputGroupControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
				Controls.Add(InputGroupControl);
			}
			ErrorDisplayMode errorMode = ButtonEdit.ValidationSettings.ErrorDisplayMode;
			// This local is also true whenever an input group exists, so a feedback span is
			// created even if nothing goes into it. It covers the condition
			// PrepareInputContainerControl checks, so FeedbackControl is non-null there.
			bool needErrorImageInFeedback = NeedClearButton || NeedErrorImageInFeedback || InputGroupControl != null;
			bool renderValidationMessageAsCaptionAccessory = ButtonEdit.IsErrorFrameRequired && (errorMode == ErrorDisplayMode.Text || errorMode == ErrorDisplayMode.ImageWithText);
			bool renderHelpTextAsCaptionAccessory = !string.IsNullOrEmpty(ButtonEdit.HelpText) && ButtonEdit.HelpTextSettings.DisplayMode == HelpTextDisplayMode.Inline;
			bool needCreateSubcontainer = (renderValidationMessageAsCaptionAccessory || renderHelpTextAsCaptionAccessory);
			// && binds tighter than ||. Example: only left buttons, no caption, no inline help or
			// error text; the group exists, there are no right buttons and the last term is false,
			// so the input goes straight into the group without a wrapper div.
			bool canCreateInputContainer = InputGroupControl == null || hasRightButtons || needErrorImageInFeedback && (CaptionControl != null || needCreateSubcontainer);
			this.InputControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Input);
			if (canCreateInputContainer) {
				this.InputContainerControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
				InputContainerControl.Controls.Add(InputControl);
				if (InputGroupControl != null) InputGroupControl.Controls.Add(InputContainerControl);
				else Controls.Add(InputContainerControl);
			} else InputGroupControl.Controls.Add(InputControl);
			if (needErrorImageInFeedback) {
				this.FeedbackControl = CreateFeedbackControl();
				(InputContainerControl ?? (Control)this).Controls.Add(FeedbackControl);
			}
			if (renderValidationMessageAsCaptionAccessory) {
				Controls.Add(new BootstrapEditErrorTextControl(ButtonEdit));
			}
			// Buttons are created last because left buttons are inserted at the front of the
			// group, ahead of the input that is already there.
			if (InputGroupControl != null) CreateInputGroupButtonControls();
			if (CaptionControl != null && !renderCaptionBefore) Controls.Add(CaptionControl);
		}
		protected WebControl CreateFeedbackControl() {
			WebControl feedbackControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
			if (NeedClearButton) {
				BootstrapClearButtonControl clearButtonControl = new BootstrapClearButtonControl(ButtonEdit.Properties.ClearButton, ButtonEdit.CssClasses, ButtonEdit.EncodeHtml);
				clearButtonControl.IsDisabled = !ButtonEdit.IsButtonEnabled(ButtonEdit.Properties.ClearButton);
				feedbackControl.Controls.Add(clearButtonControl);
			}
			if (NeedErrorImageInFeedback) {
				BootstrapEditErrorImageControl buttonImageContentControl = new BootstrapEditErrorImageControl(ButtonEdit);
				feedbackControl.Controls.Add(buttonImageContentControl);
			}
			return feedbackControl;
		}
		protected void CreateInputGroupButtonControls() {
			var buttonTemplate = ButtonEdit.GetButtonTemplate();
			// Under Bootstrap 3 with a button template or an error frame, this flag is passed to
			// each button control as its isAddon argument.
			bool isPrependTemplate = BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3 && (buttonTemplate != null || ButtonEdit.IsErrorFrameRequired);
			for (int i = 0; i < LeftButtons.Count; i++) {
				BootstrapEditButton button = LeftButtons[i];
				// Inserting at index i keeps the left buttons in list order and in front of the
				// input; right buttons are appended after it.
				InputGroupControl.Controls.AddAt(i, CreateInputGroupButtonControl(button, buttonTemplate, isPrependTemplate, true));
			}
			foreach (BootstrapEditButton button in RightButtons) {
				InputGroupControl.Controls.Add(CreateInputGroupButtonControl(button, buttonTemplate, isPrependTemplate, false));
			}
		}
		protected BootstrapInputGroupButtonControl CreateInputGroupButtonControl(BootstrapEditButton button, ITemplate buttonTemplate, bool isAddon, bool isPrepend) {
			BootstrapInputGroupButtonControl inputGroupButtonControl = new BootstrapInputGroupButtonControl(isAddon, button, isPrepend);
			// The wrapper takes the ID that the base editor assigns to this button, and the
			// wrapper and the inner button share one disabled state.
			inputGroupButtonControl.ID = ((ASPxButtonEditBase)ButtonEdit).GetButtonID(button);
			BootstrapEditButtonControl buttonControl = new BootstrapEditButtonControl(button, ButtonEdit.CssClasses, ButtonEdit.EncodeHtml, buttonTemplate);
			inputGroupButtonControl.Controls.Add(buttonControl);
			bool isDisabled = !ButtonEdit.IsButtonEnabled(button);
			inputGroupButtonControl.IsDisabled = isDisabled;
			buttonControl.IsDisabled = isDisabled;
			return inputGroupButtonControl;
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// The editor's attributes are copied onto the root, then TabIndex and AccessKey are
			// cleared there because PrepareInput puts them on the inner input.
			RenderUtils.AssignAttributes(ButtonEdit, this);
			TabIndex = 0;
			AccessKey = string.Empty;
			RenderUtils.AppendDefaultDXClassName(this, ButtonEdit.CssClasses.GetButtonEditCssClass());
			RenderUtils.SetVisibility(this, ButtonEdit.IsClientVisible(), setHidden: true);
			// An error shows when the editor is invalid, or in design mode when ShowErrorFrame is
			// set.
			bool hasError = (ButtonEdit.DesignMode && ButtonEdit.ShowErrorFrame) || !ButtonEdit.IsValid;
			if (ButtonEdit.IsErrorFrameRequired && hasError) {
				// Bootstrap 4 marks the input as invalid, and also the feedback span when it holds
				// the error image; other modes put the HasError state on the root and on any input
				// group.
				if (BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap4) {
					BootstrapRenderUtils.SetRenderElement(InputControl, BootstrapRenderElement.InvalidFormControl);
					if (FeedbackControl != null && NeedErrorImageInFeedback) {
						BootstrapRenderUtils.SetRenderElement(FeedbackControl, BootstrapRenderElement.InvalidFeedback);
					}
				}
				else {
					BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.HasError);
					if (InputGroupControl != null) {
						BootstrapRenderUtils.SetRenderState(InputGroupControl, BootstrapRenderState.HasError);
					}
				}
			}
			if (CaptionControl != null) {
				RenderUtils.AppendDefaultDXClassName(CaptionControl, ButtonEdit.CssClasses.GetCssClassForRender("Caption"));
			}
			PrepareInputContainerControl();
			if (InputGroupControl != null) {
				BootstrapRenderUtils.SetRenderElement(InputGroupControl, BootstrapRenderElement.InputGroup);
			}
		}
		protected void PrepareInputContainerControl() {
			// FeedbackControl is non-null here, because CreateControlHierarchy creates it whenever
			// either flag holds.
			if (NeedClearButton || NeedErrorImageInFeedback) {
				BootstrapRenderUtils.SetRenderElement(FeedbackControl, BootstrapRenderElement.FormControlFeedback);
			}
			PrepareInput();
		}
		protected void PrepareInput() {
			// The input always gets the fixed ID "I" within its naming container.
			InputControl.ID = "I";
			InputControl.AccessKey = ButtonEdit.AccessKey;
			InputControl.TabIndex = ButtonEdit.TabIndex;
			BootstrapRenderUtils.SetRenderElement(InputControl, BootstrapRenderElement.FormControl);
			RenderUtils.SetStringAttribute(InputControl, "type", ButtonEdit.Password ? "password" : "text");
			// The name attribute, and with it the posted value, is emitted only when the value is
			// sent to the server and a UniqueID exists.
			if (ButtonEdit.SendValueToServer && !string.IsNullOrEmpty(ButtonEdit.UniqueID))
				RenderUtils.SetStringAttribute(InputControl, "name", ButtonEdit.UniqueID);
			RenderUtils.SetAttribute(InputControl, "value", CommonUtils.ValueToString(ButtonEdit.GetInputText()), "");
			// When disabled state is rendered as readonly, a disabled editor gets readonly instead
			// of disabled; otherwise disabled and readonly are set independently.
			if (ButtonEdit.UseReadOnlyForDisabled()) {
				if (ButtonEdit.ReadOnly || !ButtonEdit.IsUserInputAllowed() || !ButtonEdit.IsEnabled())
					RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
			}
			else {
				if (!ButtonEdit.IsEnabled())
					RenderUtils.SetStringAttribute(InputControl, "disabled", "disabled");
				if (ButtonEdit.ReadOnly || !ButtonEdit.IsUserInputAllowed())
					RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
			}
			// maxlength is written only for a positive MaxLength and only when mask capabilities
			// are off.
			if (ButtonEdit.MaxLength > 0 && !ButtonEdit.IsMaskCapabilitiesEnabled())
				RenderUtils.SetStringAttribute(InputControl, "maxlength", ButtonEdit.MaxLength.ToString());
		}
		void InitializeCustomButtons() {
			LeftButtons = new List<BootstrapEditButton>();
			RightButtons = new List<BootstrapEditButton>();
			// Only visible items of type BootstrapEditButton are kept, and any position other than
			// Left lands in the right list.
			ButtonEdit.Buttons.OfType<BootstrapEditButton>().ToList().ForEach(button => {
				if (button.Visible)
					(button.Position == ButtonsPosition.Left ? LeftButtons : RightButtons).Add(button);
			});
		}
	}
}
