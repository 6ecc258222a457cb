/*
 * Builds the server-side control tree for Bootstrap spin and time editors. The tree holds an
 * optional caption, a text input, an optional input group for custom left and right buttons, and a
 * feedback span for the clear button, error image and spin arrows. The base class sorts the
 * editor's visible Bootstrap buttons in its constructor. CreateControlHierarchy builds the
 * children and keeps them in protected properties, and PrepareControlHierarchy later adds classes,
 * attributes and validation state through those same references, so it depends on the create step
 * having run. Two small subclasses supply caption, CSS and enablement data from their editor, and
 * a button control renders each spin arrow.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Shared renderer for spin-style editors, with a div as the root tag. Subclasses supply only
	/// the editor-specific data through the abstract members below.
	/// </summary>
	public abstract class BootstrapSpinEditControlBase : ASPxInternalWebControl {

		/// <summary>
		/// Editor-specific values the tree-building code reads; each subclass forwards them to its
		/// own editor type.
		/// </summary>
		protected abstract string Caption { get; }
		protected abstract BootstrapCaptionPosition CaptionPosition { get; }
		protected abstract string RequiredMark { get; }
		protected abstract string OptionalMark { get; }
		protected abstract BootstrapClearButton ClearButton { get; }
		protected abstract bool HiddenCaption { get; }
		protected abstract BootstrapButtonEditCssClasses CssClasses { get; }
		protected abstract bool IsButtonEnabled(EditButton button);

		/// <summary>
		/// References to the created child controls. Each stays null when CreateControlHierarchy
		/// decides that element is not needed, and later steps test for null before using it.
		/// </summary>
		protected WebControl CaptionControl { get; set; }
		protected WebControl InputGroupControl { get; set; }
		protected WebControl InputContainerControl { get; set; }
		protected WebControl InputControl { get; set; }
		protected WebControl FeedbackControl { get; set; }
		protected WebControl LargeDecrementButtonArea { get; set; }
		protected WebControl LargeIncrementButtonArea { get; set; }
		protected WebControl SmallIncrementButtonArea { get; set; }
		protected WebControl SpinButtonGroupControl { get; set; }
		protected ASPxSpinEditBase SpinEditBase { get; set; }

		/// <summary>
		/// The custom buttons are split only here, so LeftButtons and RightButtons reflect the
		/// button collection as it was when this control was constructed.
		/// </summary>
		public BootstrapSpinEditControlBase(ASPxSpinEditBase spinEdit) {
			SpinEditBase = spinEdit;
			InitializeCustomButtons();
		}

		/// <summary>
		/// Spin buttons are rendered when either the small pair or the large pair is enabled.
		/// </summary>
		protected bool NeedSpinButtons { get { return SpinButtons.ShowIncrementButtons || SpinButtons.ShowLargeIncrementButtons; } }
		protected bool NeedClearButton { get { return SpinEditBase.Properties.IsClearButtonVisible(); } }
		/// <summary>
		/// The error image goes into the feedback span only in ImageWithTooltip mode. Other display
		/// modes render a separate error text control below the input instead.
		/// </summary>
		protected bool NeedErrorImageInFeedback { get { return SpinEditBase.IsErrorFrameRequired && SpinEditBase.ValidationSettings.ErrorDisplayMode == ErrorDisplayMode.ImageWithTooltip; } }
		protected SpinButtons SpinButtons { get { return SpinEditBase.SpinButtonsInternal; } }
		protected List<BootstrapEditButton> LeftButtons { get; private set; }
		protected List<BootstrapEditButton> RightButtons { get; private set; }
		
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get {
				return HtmlTextWriterTag.Div;
			}
		}
		/// <summary>
		/// Drops the stored child references so the next build starts from null. The button lists
		/// are not reset because they come from the constructor.
		/// </summary>
		protected override void ClearControlFields() {
			CaptionControl = null;
			InputGroupControl = null;
			InputContainerControl = null;
			InputControl = null;
			FeedbackControl = null;
			SpinButtonGroupControl = null;
			LargeDecrementButtonArea = null;
			LargeIncrementButtonArea = null;
			SmallIncrementButtonArea = null;
		}
		
		/// <summary>
		/// The order of the Controls.Add calls sets the render order: caption (when Before), input
		/// group or input container, error text, then caption (when not Before).
		/// </summary>
		protected override void CreateControlHierarchy() {
			if(!string.IsNullOrEmpty(Caption))
				CaptionControl = new BootstrapEditCaptionControl(SpinEditBase.HtmlEncode(Caption), SpinEditBase.GetAssociatedControlID(), HiddenCaption, SpinEditBase.HtmlEncode(RequiredMark), SpinEditBase.HtmlEncode(OptionalMark));

			bool captionBefore = CaptionPosition == BootstrapCaptionPosition.Before;
			if(CaptionControl != null && captionBefore)
				Controls.Add(CaptionControl);

			// An input group div is created only when at least one visible custom button exists;
			// otherwise the input sits in a container directly under the root.
			bool hasLeftButtons = LeftButtons.Count > 0, hasRightButtons = RightButtons.Count > 0;
			if(hasLeftButtons || hasRightButtons) {
				InputGroupControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
				Controls.Add(InputGroupControl);
			}

			ErrorDisplayMode errorDisplayMode = SpinEditBase.ValidationSettings.ErrorDisplayMode;
			bool needFeedback = NeedSpinButtons || NeedErrorImageInFeedback || NeedClearButton;
			bool needErrorText = SpinEditBase.IsErrorFrameRequired && errorDisplayMode != ErrorDisplayMode.None && errorDisplayMode != ErrorDisplayMode.ImageWithTooltip;
			var hasInlineHelpText = !string.IsNullOrEmpty(SpinEditBase.HelpText) && SpinEditBase.HelpTextSettings.DisplayMode == HelpTextDisplayMode.Inline;
			// Bottom content means error text or inline help text will be shown below the input.
			bool hasBottomContent = needErrorText ? true : hasInlineHelpText;
			// A container is always used without an input group, or when right buttons exist. With
			// only left buttons it is used only if feedback must share space with a caption or
			// bottom content. Example: two left buttons, no caption, no error text: the input goes
			// straight into the group, and the later AddAt(0) and AddAt(1) calls leave it at index
			// 2.
			bool needInputContainer = InputGroupControl == null || hasRightButtons || (needFeedback && (CaptionControl != null ? true : hasBottomContent));
			
			InputControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Input);
			// The container holds the input and, later, the feedback span. It is placed in the
			// input group when one exists, otherwise in the root.
			if(needInputContainer) {
				InputContainerControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
				InputContainerControl.Controls.Add(InputControl);
				(InputGroupControl ?? (WebControl)this).Controls.Add(InputContainerControl);
			}
			else {
				InputGroupControl.Controls.Add(InputControl);
			}

			// Feedback is built after the input so that it is appended after the input inside its
			// container.
			if(needFeedback) {
				CreateFeedbackControl();
			}
			if(needErrorText)
				Controls.Add(new BootstrapEditErrorTextControl(SpinEditBase));
			// Buttons are added last so the left ones can be inserted in front of the existing
			// input and the right ones appended after it.
			if(InputGroupControl != null) {
				CreateInputGroupButtonControls();
			}
			if(CaptionControl != null && !captionBefore)
				Controls.Add(CaptionControl);
		}
		/// <summary>
		/// FeedbackControl must be assigned first because CreateSpinButtons adds into it. Spin
		/// buttons are added first, then the error image and clear button are each inserted at
		/// index 0, giving the final order: clear button, error image, spin buttons.
		/// </summary>
		protected void CreateFeedbackControl() {
			FeedbackControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
			if(NeedSpinButtons) {
				CreateSpinButtons();
			}
			if(NeedErrorImageInFeedback) {
				var errorImageContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
				errorImageContainer.Controls.Add(new BootstrapEditErrorImageControl(SpinEditBase));
				FeedbackControl.Controls.AddAt(0, errorImageContainer);
			}
			// The clear button's disabled state comes from the subclass's IsButtonEnabled check on
			// the clear button itself.
			if(NeedClearButton) {
				var clearButton = new BootstrapClearButtonControl(ClearButton, CssClasses, SpinEditBase.EncodeHtml);
				clearButton.IsDisabled = !IsButtonEnabled(ClearButton);
				FeedbackControl.Controls.AddAt(0, clearButton);
			}
			(InputContainerControl ?? (WebControl)this).Controls.Add(FeedbackControl);
		}
		/// <summary>
		/// When the clear button or the error image shares the feedback span, the spin buttons get
		/// their own span so they stay grouped; otherwise they go directly into the feedback span.
		/// </summary>
		protected void CreateSpinButtons() {
			if(NeedClearButton || NeedErrorImageInFeedback) {
				SpinButtonGroupControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
				FeedbackControl.Controls.Add(SpinButtonGroupControl);
			}
			WebControl container = SpinButtonGroupControl ?? FeedbackControl;
			// One enabled check on the SpinButtons object decides the disabled state for all four
			// arrows.
			bool isDisabled = !IsButtonEnabled(SpinButtons);
			// The small pair shares one span: increment first, then decrement.
			if(SpinButtons.ShowIncrementButtons) {
				SmallIncrementButtonArea = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
				var incrementButton = new BootstrapSpinEditButtonControl(SpinEditBase, CssClasses, false, true);
				SmallIncrementButtonArea.Controls.Add(incrementButton);
				var decrementButton = new BootstrapSpinEditButtonControl(SpinEditBase, CssClasses, false, false);
				SmallIncrementButtonArea.Controls.Add(decrementButton);
				container.Controls.Add(SmallIncrementButtonArea);
				incrementButton.IsDisabled = isDisabled;
				decrementButton.IsDisabled = isDisabled;
			}
			if(SpinButtons.ShowLargeIncrementButtons) {
				LargeDecrementButtonArea = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
				var largeDecrementButton = new BootstrapSpinEditButtonControl(SpinEditBase, CssClasses, true, false);
				LargeDecrementButtonArea.Controls.Add(largeDecrementButton);
				// Inserting at index 0 puts the large decrement before the small pair already
				// added, and the large increment is appended after it, giving large decrement,
				// small pair, large increment.
				container.Controls.AddAt(0, LargeDecrementButtonArea);
				LargeIncrementButtonArea = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
				var largeIncrementButton = new BootstrapSpinEditButtonControl(SpinEditBase, CssClasses, true, true);
				LargeIncrementButtonArea.Controls.Add(largeIncrementButton);
				container.Controls.Add(LargeIncrementButtonArea);
				largeIncrementButton.IsDisabled = isDisabled;
				largeDecrementButton.IsDisabled = isDisabled;
			}
		}
		protected void CreateInputGroupButtonControls() {
			// The spin editor is treated as a button edit here to get the shared button template
			// and, below, each button's ID.
			var buttonTemplate = ((ASPxButtonEditBase)SpinEditBase).GetButtonTemplate();
			// Buttons render as addons only in Bootstrap 3, and only when a button template exists
			// or an error frame is required.
			var isAddon = BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3 && (buttonTemplate != null || SpinEditBase.IsErrorFrameRequired);
			// Inserting at increasing indexes keeps the left buttons in list order, ahead of
			// whatever the group already holds.
			for(int i = 0; i < LeftButtons.Count; i++) {
				InputGroupControl.Controls.AddAt(i, CreateInputGroupButtonControl(LeftButtons[i], buttonTemplate, isAddon, true));
			}
			foreach(BootstrapEditButton button in RightButtons) {
				InputGroupControl.Controls.Add(CreateInputGroupButtonControl(button, buttonTemplate, isAddon, false));
			}
		}

		/// <summary>
		/// Wraps one custom button in an input-group element that carries the button's ID. The
		/// wrapper and the inner button get the same disabled flag.
		/// </summary>
		protected BootstrapInputGroupButtonControl CreateInputGroupButtonControl(BootstrapEditButton button, ITemplate buttonTemplate, bool isAddon, bool isPrepend) {
			var groupButton = new BootstrapInputGroupButtonControl(isAddon, button, isPrepend);
			groupButton.ID = ((ASPxButtonEditBase)SpinEditBase).GetButtonID(button);
			var editButton = new BootstrapEditButtonControl(button, CssClasses, SpinEditBase.EncodeHtml, buttonTemplate);
			groupButton.Controls.Add(editButton);
			bool isDisabled = !IsButtonEnabled(button);
			groupButton.IsDisabled = isDisabled;
			editButton.IsDisabled = isDisabled;
			return groupButton;
		}
		/// <summary>
		/// Runs after CreateControlHierarchy and styles the controls it stored.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// The editor's attributes are copied to the root, then TabIndex and AccessKey are
			// cleared there because PrepareInput places them on the input element instead.
			RenderUtils.AssignAttributes(SpinEditBase, this);
			TabIndex = 0;
			AccessKey = "";

			RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetSpinEditCssClass());
			RenderUtils.SetVisibility(this, SpinEditBase.IsClientVisible(), true);
			// && binds tighter than ||, so the editor counts as invalid either in design mode with
			// ShowErrorFrame set, or whenever IsValid is false.
			bool isInvalid = SpinEditBase.DesignMode && SpinEditBase.ShowErrorFrame || !SpinEditBase.IsValid;
			if(SpinEditBase.IsErrorFrameRequired) {
				if(isInvalid) {
					// Bootstrap 4 and later mark the input, plus the feedback span when it holds
					// the error image. Bootstrap 3 instead puts the HasError state on the root and
					// on any input group.
					if(BootstrapRenderUtils.BootstrapMode >= BootstrapMode.Bootstrap4) {
						BootstrapRenderUtils.SetRenderElement(InputControl, BootstrapRenderElement.InvalidFormControl);
						if(FeedbackControl != null && NeedErrorImageInFeedback) {
							BootstrapRenderUtils.SetRenderElement(FeedbackControl, BootstrapRenderElement.InvalidFeedback);
						}
					}
					else {
						BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.HasError);
						if(InputGroupControl != null) {
							BootstrapRenderUtils.SetRenderState(InputGroupControl, BootstrapRenderState.HasError);
						}
					}
				}
			}
			if(CaptionControl != null) {
				RenderUtils.AppendDefaultDXClassName(CaptionControl, CssClasses.GetCssClassForRender("Caption"));
			}
			PrepareInputContainerControl();
			if(InputGroupControl != null) {
				BootstrapRenderUtils.SetRenderElement(InputGroupControl, BootstrapRenderElement.InputGroup);
			}
		}
		/// <summary>
		/// Styles the feedback span, the input and, when present, the spin buttons.
		/// </summary>
		protected void PrepareInputContainerControl() {
			if(FeedbackControl != null) {
				BootstrapRenderUtils.SetRenderElement(FeedbackControl, BootstrapRenderElement.FormControlFeedback);
			}
			PrepareInput();
			if(NeedSpinButtons) {
				PrepareSpinButtons();
			}
		}
		protected virtual void PrepareInput() {
			// The input always gets the child ID "I".
			InputControl.ID = "I";
			InputControl.AccessKey = SpinEditBase.AccessKey;
			InputControl.TabIndex = SpinEditBase.TabIndex;
			BootstrapRenderUtils.SetRenderElement(InputControl, BootstrapRenderElement.FormControl);
			RenderUtils.SetStringAttribute(InputControl, "type", "text");

			// The name attribute, which makes the browser post the value, is written only when the
			// editor sends its value and has a non-empty UniqueID.
			if(SpinEditBase.SendValueToServer && !string.IsNullOrEmpty(SpinEditBase.UniqueID))
				RenderUtils.SetStringAttribute(InputControl, "name", SpinEditBase.UniqueID);
			RenderUtils.SetAttribute(InputControl, "value", CommonUtils.ValueToString(SpinEditBase.GetInputText()), ""); 

			// In this mode a disabled editor is shown as read-only. In the other branch, disabled
			// and read-only are written as separate attributes.
			if(SpinEditBase.UseReadOnlyForDisabled()) {
				if(SpinEditBase.ReadOnly || !SpinEditBase.IsUserInputAllowed() || !SpinEditBase.IsEnabled())
					RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
			}
			else {
				if(!SpinEditBase.IsEnabled())
					RenderUtils.SetStringAttribute(InputControl, "disabled", "disabled");
				if(SpinEditBase.ReadOnly || !SpinEditBase.IsUserInputAllowed())
					RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
			}
			// A MaxLength of zero or less writes no maxlength attribute.
			if(SpinEditBase.MaxLength > 0)
				RenderUtils.SetStringAttribute(InputControl, "maxlength", SpinEditBase.MaxLength.ToString());
		}
		/// <summary>
		/// Class and visibility go on the spin group span if it exists, otherwise on the feedback
		/// span. The group is absent only when the feedback holds spin buttons alone, so hiding the
		/// spin buttons never hides the clear button or the error image.
		/// </summary>
		protected virtual void PrepareSpinButtons() {
			RenderUtils.AppendDefaultDXClassName(SpinButtonGroupControl ?? FeedbackControl, "dxbs-spin-btn-group");
			RenderUtils.SetVisibility(SpinButtonGroupControl ?? FeedbackControl, SpinButtons.ClientVisible, true);
			// Both large areas get the same "increment-lg" class; the small pair's span gets
			// "increment".
			if(LargeDecrementButtonArea != null)
				RenderUtils.AppendDefaultDXClassName(LargeDecrementButtonArea, "increment-lg");
			if(LargeIncrementButtonArea != null)
				RenderUtils.AppendDefaultDXClassName(LargeIncrementButtonArea, "increment-lg");
			if(SmallIncrementButtonArea != null)
				RenderUtils.AppendDefaultDXClassName(SmallIncrementButtonArea, "increment");
		}
		
		/// <summary>
		/// Only buttons of type BootstrapEditButton that are Visible are kept. Position Left goes
		/// to the left list, and every other position goes to the right list.
		/// </summary>
		private void InitializeCustomButtons() {
			LeftButtons = new List<BootstrapEditButton>();
			RightButtons = new List<BootstrapEditButton>();
			SpinEditBase.Buttons.OfType<BootstrapEditButton>().ToList().ForEach(delegate(BootstrapEditButton button) {
				if(button.Visible)
					(button.Position == ButtonsPosition.Left ? LeftButtons : RightButtons).Add(button);
			});
		}
	}
	
	/// <summary>
	/// Spin editor variant; each override reads from the editor cast to BootstrapSpinEdit.
	/// </summary>
	public class BootstrapSpinEditControl : BootstrapSpinEditControlBase {
		public BootstrapSpinEditControl(BootstrapSpinEdit spinEdit)
			: base(spinEdit) {
		}
		protected BootstrapSpinEdit SpinEdit { get { return (BootstrapSpinEdit)SpinEditBase; } }
		protected override string Caption { get { return SpinEdit.GetActualCaption(); } }
		protected override BootstrapCaptionPosition CaptionPosition { get { return SpinEdit.CaptionSettings.Position; } }
		protected override string RequiredMark { get { return SpinEdit.GetRequiredMark(); } }
		protected override string OptionalMark { get { return SpinEdit.GetOptionalMark(); } }
		protected override bool HiddenCaption { get { return SpinEdit.CaptionSettings.Hidden; } }
		protected override BootstrapClearButton ClearButton { get { return SpinEdit.Properties.ClearButton; } }
		protected override BootstrapButtonEditCssClasses CssClasses { get { return SpinEdit.CssClasses; } }
		protected override bool IsButtonEnabled(EditButton button) { return SpinEdit.IsButtonEnabled(button); }
	}

	/// <summary>
	/// Time editor variant; it adds the time-edit class on top of the base spin-edit class.
	/// </summary>
	public class BootstrapTimeEditControl : BootstrapSpinEditControlBase {
		public BootstrapTimeEditControl(BootstrapTimeEdit timeEdit)
			: base(timeEdit) {
		}
		protected BootstrapTimeEdit TimeEdit { get { return (BootstrapTimeEdit)SpinEditBase; } }
		protected override string Caption { get { return TimeEdit.GetActualCaption(); } }
		protected override BootstrapCaptionPosition CaptionPosition { get { return TimeEdit.CaptionSettings.Position; } }
		protected override string RequiredMark { get { return TimeEdit.GetRequiredMark(); } }
		protected override string OptionalMark { get { return TimeEdit.GetOptionalMark(); } }
		protected override bool HiddenCaption { get { return TimeEdit.CaptionSettings.Hidden; } }
		protected override BootstrapClearButton ClearButton { get { return TimeEdit.Properties.ClearButton; } }
		protected override BootstrapButtonEditCssClasses CssClasses { get { return TimeEdit.CssClasses; } }
		protected override bool IsButtonEnabled(EditButton button) { return TimeEdit.IsButtonEnabled(button); }

		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetTimeEditCssClass());
		}
	}

	/// <summary>
	/// Renders one spin arrow, which is small or large and increment or decrement according to the
	/// two flags.
	/// </summary>
	public class BootstrapSpinEditButtonControl : BootstrapEditButtonControlBase {
		public BootstrapSpinEditButtonControl(ASPxSpinEditBase spinEdit, BootstrapButtonEditCssClasses cssClasses, bool isLarge, bool isIncrement)
			: base(spinEdit.SpinButtonsInternal, cssClasses, false, null, false) {
			SpinEdit = spinEdit;
			IsLarge = isLarge;
			IsIncrement = isIncrement;
		}
		protected ASPxSpinEditBase SpinEdit { get; private set; }
		protected bool IsLarge { get; private set; }
		protected bool IsIncrement { get; private set; }
		
		/// <summary>
		/// Example: IsLarge false gives IconIncrement; IsLarge true gives IconLargeIncrement. The
		/// decrement property below follows the same rule.
		/// </summary>
		protected string IncrementIconCssClass {
			get {
				if(!IsLarge)
					return EditorCssClasses.IconIncrement;
				else
					return EditorCssClasses.IconLargeIncrement;
			}
		}
		protected string DecrementIconCssClass {
			get {
				if(!IsLarge)
					return EditorCssClasses.IconDecrement;
				else
					return EditorCssClasses.IconLargeDecrement;
			}
		}
		protected override string ButtonCssClass {
			get { return EditorCssClasses.GetDefaultCssClass("ButtonEditButton"); }
		}
		protected override string DefaultIconCssClass {
			get { return EditorCssClasses.GetDefaultCssClass("IconDecrement"); }
		}
		/// <summary>
		/// IsIncrement selects between the increment and decrement icon getters, each of which then
		/// applies IsLarge.
		/// </summary>
		protected override string IconCssClass {
			get {
				if(!IsIncrement)
					return DecrementIconCssClass;
				else
					return IncrementIconCssClass;
			}
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// Appends "inc" or "dec" to tell the two arrows apart.
			RenderUtils.AppendDefaultDXClassName(this, IsIncrement ? "inc" : "dec");

			// Role and aria-label are written only for enabled buttons whose spin buttons are
			// accessibility compliant.
			if(!IsDisabled && Button.AccessibilityCompliant) {
				RenderUtils.SetStringAttribute(this, "role", "button");
				string buttonNameFormat = IsIncrement ? AccessibilityUtils.SpinEditIncrementButtonFormatString : AccessibilityUtils.SpinEditDecrementButtonFormatString;
				// Editors other than BootstrapSpinEdit, such as the time editor, show a step of 1.
				// Example: a BootstrapSpinEdit with Increment 0.5 fills the increment format
				// string with 0.5 for its small increment arrow.
				decimal displayedIncrement = 1M;
				bool isBootstrapSpinEdit = SpinEdit != null && SpinEdit is BootstrapSpinEdit;
				if(isBootstrapSpinEdit) 
					displayedIncrement = IsLarge ? ((BootstrapSpinEdit)SpinEdit).LargeIncrement : ((BootstrapSpinEdit)SpinEdit).Increment;
				string buttonAriaLabel = String.Format(buttonNameFormat, displayedIncrement);
				RenderUtils.SetStringAttribute(this, "aria-label", buttonAriaLabel);
			}
		}
	}
	/// <summary>
	/// Hides the image, Position and Width properties from designers, IntelliSense and
	/// serialization while still passing them through to the base SpinButtons.
	/// </summary>
	public class BootstrapSpinButtons : SpinButtons {
		public BootstrapSpinButtons() { }
		public BootstrapSpinButtons(IWebControlObject owner) : base(owner) { }
		[Browsable(false), PersistenceMode(PersistenceMode.Attribute), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonImageProperties IncrementImage { get { return base.IncrementImage; } }
		[Browsable(false), PersistenceMode(PersistenceMode.Attribute), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonImageProperties DecrementImage { get { return base.DecrementImage; } }
		[Browsable(false), PersistenceMode(PersistenceMode.Attribute), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonImageProperties LargeIncrementImage { get { return base.LargeIncrementImage; } }
		[Browsable(false), PersistenceMode(PersistenceMode.Attribute), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonImageProperties LargeDecrementImage { get { return base.LargeDecrementImage; } }

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonsPosition Position { get { return base.Position; } set { base.Position = value; } }

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit Width { get { return base.Width; } set { base.Width = value; } }
	}

}
