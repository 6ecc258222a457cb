/*
 * Builds the Bootstrap markup shared by drop-down editors. Everything is placed under a root div:
 * an optional caption, an optional input group holding custom and drop-down buttons, a text input
 * (optionally wrapped in a container div), a feedback span, help text and a drop-down window.
 * Subclasses supply the caption, marks, buttons, CSS classes and the window through abstract
 * members, and can change the layout through virtual hooks. The framework calls
 * CreateControlHierarchy first, which decides where each child goes, and then
 * PrepareControlHierarchy, which sets classes, error state and input attributes on the children
 * kept in the properties.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// The abstract members below are read during hierarchy creation and preparation. Each subclass
    /// maps them onto its own editor settings.
    /// </summary>
    public abstract class BootstrapDropDownEditControlBase : ASPxInternalWebControl {
        protected abstract string Caption { get; }
        protected abstract BootstrapCaptionPosition CaptionPosition { get; }
        protected abstract string RequiredMark { get; }
        protected abstract string OptionalMark { get; }
        protected abstract BootstrapClearButton ClearButton { get; }
        protected abstract BootstrapDropDownButton DropDownButton { get; }
        protected abstract bool HiddenCaption { get; }
        protected abstract BootstrapButtonEditCssClasses CssClasses { get; }

        protected abstract bool IsButtonEnabled(EditButton button);
        protected abstract WebControl CreateDropDownWindowControl();

        protected WebControl CaptionControl { get; set; }
        protected WebControl InputGroupControl { get; set; }
        protected WebControl InputContainerControl { get; set; }
        protected WebControl InputControl { get; set; }
        protected WebControl FeedbackControl { get; set; }

        /// <summary>
        /// Created only when the editor needs a popup. It is placed at the root or inside the
        /// drop-down button's wrapper, depending on NeedRenderDropDownWindowAtRoot.
        /// </summary>
        protected internal WebControl DropDownWindowControl { get; set; }
        protected ASPxDropDownEditBase DropDownEdit { get; set; }

        public BootstrapDropDownEditControlBase(ASPxDropDownEditBase dropDownEdit) {
            DropDownEdit = dropDownEdit;
            // The button lists are filled here, before any hierarchy is built, because
            // NeedInputGroupControl and the layout code read their counts.
            InitializeCustomButtons();
        }

        protected virtual bool IsDropDownButtonVisible { get { return DropDownButton.Visible; } }
        protected virtual bool NeedClearButton { get { return DropDownEdit.Properties.IsClearButtonVisible(); } }
        /// <summary>
        /// A visible drop-down button can host the window. The window goes to the root only when
        /// the editor requires an error frame under Bootstrap 3. Without a visible button there is
        /// no host, so the root is always used.
        /// </summary>
        protected virtual bool NeedRenderDropDownWindowAtRoot {
            get {
                bool prerequisites = DropDownEdit.IsErrorFrameRequired && BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3;
                if (IsDropDownButtonVisible)
                    return prerequisites;
                return true;
            }
        }
        /// <summary>
        /// The error image goes into the feedback span only in ImageWithTooltip mode. Other modes
        /// show text through a separate error text control instead.
        /// </summary>
        protected bool NeedErrorImageInFeedback { get { return DropDownEdit.IsErrorFrameRequired && DropDownEdit.ValidationSettings.ErrorDisplayMode == ErrorDisplayMode.ImageWithTooltip; } }
        /// <summary>
        /// An input group is needed as soon as there is any button to attach: the drop-down button,
        /// or any visible custom button on either side.
        /// </summary>
        protected virtual bool NeedInputGroupControl { get { return IsDropDownButtonVisible || LeftButtons.Count > 0 || RightButtons.Count > 0; } }

        protected List<BootstrapEditButton> LeftButtons { get; private set; }
        protected List<BootstrapEditButton> RightButtons { get; private set; }

        protected override bool HasRootTag() {
            return true;
        }

        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }

        /// <summary>
        /// Resets the references to the child controls so that a rebuild cannot reuse controls from
        /// the previous hierarchy.
        /// </summary>
        protected override void ClearControlFields() {
            CaptionControl = null;
            InputGroupControl = null;
            InputContainerControl = null;
            InputControl = null;
            FeedbackControl = null;
        }
        /// <summary>
        /// The order in which children are added to Controls is the render order. The sequence is:
        /// the caption when it comes before, the input group, the input or its container, the
        /// feedback span, the error text, the window when it is rendered at the root, and the
        /// caption when it comes after.
        /// </summary>
        protected override void CreateControlHierarchy() {
            // Whether a caption exists is tested on the editor's own Caption. The text shown comes
            // from the subclass's Caption property. All caption strings are HTML-encoded.
            if(!string.IsNullOrEmpty(DropDownEdit.Caption))
                CaptionControl = new BootstrapEditCaptionControl(DropDownEdit.HtmlEncode(Caption), DropDownEdit.GetAssociatedControlID(), HiddenCaption, DropDownEdit.HtmlEncode(RequiredMark), DropDownEdit.HtmlEncode(OptionalMark));
            var isCaptionBefore = CaptionPosition == BootstrapCaptionPosition.Before;
            if(CaptionControl != null && isCaptionBefore)
                Controls.Add(CaptionControl);
            if(NeedInputGroupControl) {
                InputGroupControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
                Controls.Add(InputGroupControl);
            }
            var errorDisplayMode = DropDownEdit.ValidationSettings.ErrorDisplayMode;
            // The drop-down button is checked first. When it sits on the right, RightButtons is
            // not read at all.
            var hasRightButtonOrPositionCorrect = ((EditButton)DropDownButton).Position == ButtonsPosition.Right || RightButtons.Count > 0;
            // An existing input group counts as a reason for a feedback span, even when there is
            // no clear button or error image.
            var hasFeedbackControls = NeedClearButton || NeedErrorImageInFeedback || InputGroupControl != null;
            var enableHelpText = DropDownEdit.IsErrorFrameRequired && errorDisplayMode != ErrorDisplayMode.None && errorDisplayMode != ErrorDisplayMode.ImageWithTooltip;
            // Help text is shown inline when error text is enabled, or when the editor has
            // non-empty help text in Inline display mode.
            var attachAsFirstControl = (enableHelpText || (!string.IsNullOrEmpty(DropDownEdit.HelpText) && DropDownEdit.HelpTextSettings.DisplayMode == HelpTextDisplayMode.Inline));
            // This is always equal to attachAsFirstControl, because enableHelpText being true
            // already makes that value true.
            var needInputHelpTextContainer = enableHelpText ? true : attachAsFirstControl;
            // Example: a drop-down button on the left, no custom buttons, no caption, no help
            // text. The group exists and has no right-side button, and the feedback has no caption
            // or help text to sit beside. The result is false, so the input goes straight into the
            // group and the feedback span goes under the root. With the button on the right, the
            // result is true.
            var useInputContainer = (InputGroupControl == null || hasRightButtonOrPositionCorrect || (hasFeedbackControls && ((CaptionControl != null) || needInputHelpTextContainer)));
            InputControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Input);
            if(useInputContainer) {
                InputContainerControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
                // This is a virtual hook, so subclasses can put extra children into the container
                // before or around the input.
                CreateEditControl();
                (InputGroupControl ?? (WebControl)this).Controls.Add(InputContainerControl);
            } else {
                InputGroupControl.Controls.Add(InputControl);
            }
            if(hasFeedbackControls) {
                FeedbackControl = CreateFeedbackControl();
                (InputContainerControl ?? (WebControl)this).Controls.Add(FeedbackControl);
            }
            if(enableHelpText)
                Controls.Add(new BootstrapEditErrorTextControl(DropDownEdit));
            // The window must exist before the group buttons are built, because a visible
            // drop-down button may take it as a child.
            if(DropDownEdit.NeedPopupControl)
                DropDownWindowControl = CreateDropDownWindowControl();
            if(InputGroupControl != null)
                CreateInputGroupButtonControls();
            // Added after the input group, so a window at the root renders after the input and
            // buttons.
            if(NeedRenderDropDownWindowAtRoot && DropDownWindowControl != null)
                Controls.Add(DropDownWindowControl);
            if(CaptionControl != null && !isCaptionBefore)
                Controls.Add(CaptionControl);
        }

        protected virtual void CreateEditControl() {
            InputContainerControl.Controls.Add(InputControl);
        }

        /// <summary>
        /// This span is created whenever hasFeedbackControls is true, and that includes every case
        /// where a clear button or an error image is needed. So FeedbackControl is not null when
        /// PrepareEditControl marks it.
        /// </summary>
        protected WebControl CreateFeedbackControl() {
            WebControl control = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
            if(NeedClearButton) {
                var button = new BootstrapClearButtonControl(ClearButton, CssClasses, DropDownEdit.EncodeHtml);
                // The clear button's disabled state comes from the subclass's IsButtonEnabled,
                // which passes it on to the editor.
                button.IsDisabled = !IsButtonEnabled(ClearButton);
                control.Controls.Add(button);
            }
            if(NeedErrorImageInFeedback) {
                var errorImageControl = new BootstrapEditErrorImageControl(DropDownEdit);
                control.Controls.Add(errorImageControl);
            }
            return control;
        }
        protected void CreateInputGroupButtonControls() {
            System.Web.UI.ITemplate buttonTemplate = DropDownEdit.GetButtonTemplate();
            // Under Bootstrap 3, a button template or a required error frame makes the buttons
            // render as addons. This flag is passed as isAddon to every button wrapper.
            bool isBootstrap3WithServerError = BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3 && (buttonTemplate != null || DropDownEdit.IsErrorFrameRequired);

            for(int i = 0; i < LeftButtons.Count; i++) {
                // Each left button is inserted at its own index, so the left buttons keep their
                // list order and come before the input or its container. Example: with two left
                // buttons, A goes to 0 and B goes to 1, giving A, B, then the input.
                InputGroupControl.Controls.AddAt(i, CreateCustomInputGroupButtonControl(LeftButtons[i], buttonTemplate, isBootstrap3WithServerError, true));
            }
            foreach(var button in RightButtons) {
                // Right buttons are appended after the input in list order.
                InputGroupControl.Controls.Add(CreateCustomInputGroupButtonControl(button, buttonTemplate, isBootstrap3WithServerError, false));
            }
            if(IsDropDownButtonVisible) {
                // A drop-down button on the left is inserted at index 0, ahead of every left
                // custom button. On the right, it is appended after every right custom button.
                bool isTableAddons = DropDownButton.Position == ButtonsPosition.Left;
                BootstrapInputGroupButtonControl inputGroupButtonControl = new BootstrapInputGroupButtonControl(isBootstrap3WithServerError, DropDownButton, isTableAddons);
                BootstrapDropDownButtonControl buttonControl = new BootstrapDropDownButtonControl(DropDownButton, CssClasses, DropDownEdit.EncodeHtml, buttonTemplate);
                inputGroupButtonControl.Controls.Add(buttonControl);
                // The window is nested in the button's wrapper only when it is not rendered at the
                // root. This keeps it from being added to two parents.
                if(DropDownWindowControl != null && !NeedRenderDropDownWindowAtRoot)
                    inputGroupButtonControl.Controls.Add(DropDownWindowControl);
                if(isTableAddons)
                    InputGroupControl.Controls.AddAt(0, inputGroupButtonControl);
                else
                    InputGroupControl.Controls.Add(inputGroupButtonControl);
                // The same disabled flag is set on the wrapper and on the button inside it.
                var isButtonDisabled = !IsButtonEnabled(DropDownButton);
                inputGroupButtonControl.IsDisabled = isButtonDisabled;
                buttonControl.IsDisabled = isButtonDisabled;
            }
        }

        protected BootstrapInputGroupButtonControl CreateCustomInputGroupButtonControl(BootstrapEditButton button, System.Web.UI.ITemplate buttonTemplate, bool isAddon, bool isPrepend) {
            BootstrapInputGroupButtonControl inputGroupButtonControl = new BootstrapInputGroupButtonControl(isAddon, button, isPrepend);
            // The wrapper gets the button's ID from the editor, so the ID belongs to the wrapper
            // and not to the inner button control.
            inputGroupButtonControl.ID = DropDownEdit.GetButtonID(button);
            BootstrapEditButtonControl buttonControl = new BootstrapEditButtonControl(button, CssClasses, DropDownEdit.EncodeHtml, buttonTemplate);
            inputGroupButtonControl.Controls.Add(buttonControl);
            bool isButtonDisabled = !IsButtonEnabled(button);
            inputGroupButtonControl.IsDisabled = isButtonDisabled;
            buttonControl.IsDisabled = isButtonDisabled;
            return inputGroupButtonControl;
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            RenderUtils.AssignAttributes(DropDownEdit, this);
            // The input receives the editor's TabIndex and AccessKey in PrepareInput. Here the
            // root's are reset to 0 and empty.
            TabIndex = 0;
            AccessKey = "";
            RenderUtils.SetVisibility(this, DropDownEdit.IsClientVisible(), true);
            RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetDropDownEditCssClass());
            // Error styling appears in two cases: in the designer when ShowErrorFrame is set, or
            // at run time when the editor is invalid. In both cases IsErrorFrameRequired must also
            // hold.
            var renderingErrorImageAndText = ((DropDownEdit.DesignMode && DropDownEdit.ShowErrorFrame) || !DropDownEdit.IsValid);
            if(DropDownEdit.IsErrorFrameRequired && renderingErrorImageAndText) {
                // Bootstrap 4 and later mark the input, and the feedback span that holds the error
                // image, as invalid. Bootstrap 3 instead puts a HasError state on the root and on
                // any input group.
                if(BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3) {
                    BootstrapRenderUtils.SetRenderElement(InputControl, BootstrapRenderElement.InvalidFormControl);
                    if(FeedbackControl != null && NeedErrorImageInFeedback)
                        BootstrapRenderUtils.SetRenderElement(FeedbackControl, BootstrapRenderElement.InvalidFeedback);
                } else {
                    BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.HasError);
                    if(InputGroupControl != null)
                        BootstrapRenderUtils.SetRenderState(InputGroupControl, BootstrapRenderState.HasError);
                }
            }
            if(CaptionControl != null) {
                RenderUtils.AppendDefaultDXClassName(CaptionControl, CssClasses.GetCssClassForRender("Caption"));
            }
            if(InputGroupControl != null) {
                BootstrapRenderUtils.SetRenderElement(InputGroupControl, BootstrapRenderElement.InputGroup);
            }
            // The edit control is prepared before the window, and PrepareInput runs inside
            // PrepareEditControl.
            PrepareEditControl();
            PrepareDropDownWindowControl();
        }
        protected virtual void PrepareEditControl() {
            // Feedback marking only happens when a clear button or error image exists. A span
            // created only because of an input group gets no FormControlFeedback marker.
            if((NeedClearButton || NeedErrorImageInFeedback))
                BootstrapRenderUtils.SetRenderElement(this.FeedbackControl, BootstrapRenderElement.FormControlFeedback);
            // The form-control marker goes on the input by default. Subclasses can move it by
            // overriding GetFormControl.
            BootstrapRenderUtils.SetRenderElement(GetFormControl(), BootstrapRenderElement.FormControl);
            PrepareInput();
        }
        protected virtual void PrepareInput() {
            // The input always gets the fixed ID "I" within the root.
            InputControl.ID = "I";
            InputControl.AccessKey = DropDownEdit.AccessKey;
            InputControl.TabIndex = DropDownEdit.TabIndex;
            RenderUtils.SetStringAttribute(InputControl, "type", DropDownEdit.Password ? "password" : "text");
            // A name attribute is written only when the value is sent to the server and the editor
            // has a non-empty UniqueID. Without a name, the browser does not post the input.
            if(DropDownEdit.SendValueToServer && !string.IsNullOrEmpty(DropDownEdit.UniqueID))
                RenderUtils.SetStringAttribute(InputControl, "name", DropDownEdit.UniqueID);
            // The editor's input text is written as the value attribute, with an empty string as
            // the default.
            RenderUtils.SetAttribute(InputControl, "value", CommonUtils.ValueToString(DropDownEdit.GetInputText()), "");
            // In this mode a disabled editor is rendered read-only, not disabled. Otherwise
            // disabled and read-only are set separately, and both can appear together.
            if(DropDownEdit.UseReadOnlyForDisabled()) {
                if(DropDownEdit.ReadOnly || !DropDownEdit.IsUserInputAllowed() || !DropDownEdit.IsEnabled())
                    RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
            } else {
                if(!DropDownEdit.IsEnabled())
                    RenderUtils.SetStringAttribute(InputControl, "disabled", "disabled");
                if(DropDownEdit.ReadOnly || !DropDownEdit.IsUserInputAllowed())
                    RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
            }
            // A MaxLength of zero or less writes no maxlength attribute, which leaves the length
            // unlimited.
            if(DropDownEdit.MaxLength > 0) {
                RenderUtils.SetStringAttribute(InputControl, "maxlength", DropDownEdit.MaxLength.ToString());
            }
        }
        protected virtual void InitializeCustomButtons() {
            LeftButtons = new List<BootstrapEditButton>();
            RightButtons = new List<BootstrapEditButton>();
            // Only visible buttons of type BootstrapEditButton are kept. Any button whose position
            // is not Left is treated as a right button.
            DropDownEdit.Buttons.OfType<BootstrapEditButton>().ToList().ForEach((BootstrapEditButton button) => {
                if(button.Visible) {
                    (button.Position == ButtonsPosition.Left ? LeftButtons : RightButtons).Add(button);
                }
            });
        }
        protected virtual WebControl GetFormControl() {
            return InputControl;
        }
        /// <summary>
        /// Subclasses that override this without calling the base skip the generic drop-down menu
        /// marker.
        /// </summary>
        protected virtual void PrepareDropDownWindowControl() {
            if(DropDownWindowControl != null)
                BootstrapRenderUtils.SetRenderElement(DropDownWindowControl, BootstrapRenderElement.DropDownMenu);
        }
    }
}
