// Stand-in for the web-controls library's editor members that fragment 053's Bootstrap text, button, drop-down, spin, memo and progress-bar editors use (written from 053's callers).
namespace DevExpress.Web {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Utils;
	using DevExpress.Web.Internal;

	/// <summary>An editor's settings belong to a control: they answer the control-object questions through their owner.</summary>
	public partial class EditPropertiesBase : IWebControlObject, ISkinOwner {
		readonly HelpTextStyle helpTextStyle = new HelpTextStyle();
		readonly ReadOnlyStyle readOnlyStyle = new ReadOnlyStyle();
		IWebControlObject OwnerObject { get { return Owner as IWebControlObject; } }
		bool IWebControlObject.IsDesignMode() { return OwnerObject != null && OwnerObject.IsDesignMode(); }
		bool IWebControlObject.IsLoading() { return OwnerObject != null && OwnerObject.IsLoading(); }
		bool IWebControlObject.IsRendering() { return OwnerObject != null && OwnerObject.IsRendering(); }
		void IWebControlObject.LayoutChanged() { LayoutChanged(); }
		void IWebControlObject.TemplatesChanged() { if(OwnerObject != null) OwnerObject.TemplatesChanged(); }
		/// <summary>The settings render for screen readers when the control that owns them does.</summary>
		bool ISkinOwner.IsAccessibilityCompliant() { ISkinOwner owner = Owner as ISkinOwner; return owner != null && owner.IsAccessibilityCompliant(); }
		public HelpTextStyle HelpTextStyle { get { return helpTextStyle; } }
		public ReadOnlyStyle ReadOnlyStyle { get { return readOnlyStyle; } }
	}

	public partial class TextEditProperties {
		/// <summary>The editor's height; empty leaves it to the page's css.</summary>
		public Unit Height { get { return GetUnitProperty("Height", Unit.Empty); } set { SetUnitProperty("Height", Unit.Empty, value); } }
		/// <summary>Whether the editor is drawn as the browser's own input, without the library's look.</summary>
		public bool Native { get { return GetBoolProperty("Native", false); } set { SetBoolProperty("Native", false, value); } }
	}

	public partial class MemoProperties {
		TextEditHelpTextSettings helpTextSettings;
		public TextEditHelpTextSettings HelpTextSettings { get { return helpTextSettings ?? (helpTextSettings = CreateHelpTextSettings()); } }
	}

	/// <summary>The look of a button editor's buttons and where its custom buttons stand.</summary>
	public partial class ButtonEditProperties {
		readonly EditButtonStyle buttonStyle = new EditButtonStyle(), clearButtonStyle = new EditButtonStyle();
		readonly ButtonImageProperties buttonEditEllipsisImage = new ButtonImageProperties();
		readonly MaskHintStyle maskHintStyle = new MaskHintStyle();
		/// <summary>The space in pixels between the input and the buttons.</summary>
		public int Spacing { get { return GetIntProperty("Spacing", 0); } set { SetIntProperty("Spacing", 0, value); } }
		public EditButtonStyle ButtonStyle { get { return buttonStyle; } }
		public EditButtonStyle ClearButtonStyle { get { return clearButtonStyle; } }
		public ButtonImageProperties ButtonEditEllipsisImage { get { return buttonEditEllipsisImage; } }
		public MaskHintStyle MaskHintStyle { get { return maskHintStyle; } }
		public CustomButtonsPosition CustomButtonsPosition { get { return GetEnumProperty("CustomButtonsPosition", default(CustomButtonsPosition)); } set { SetEnumProperty("CustomButtonsPosition", default(CustomButtonsPosition), value); } }
	}

	/// <summary>The drop-down button and the popup window of a drop-down editor.</summary>
	public partial class DropDownEditProperties {
		DropDownButton dropDownButton;
		readonly DropDownWindowStyle dropDownWindowStyle = new DropDownWindowStyle();
		public DropDownButton DropDownButton { get { return dropDownButton ?? (dropDownButton = CreateDropDownButton()); } }
		public DropDownWindowStyle DropDownWindowStyle { get { return dropDownWindowStyle; } }
		public Unit DropDownWindowHeight { get { return GetUnitProperty("DropDownWindowHeight", Unit.Empty); } set { SetUnitProperty("DropDownWindowHeight", Unit.Empty, value); } }
		public Unit DropDownWindowWidth { get { return GetUnitProperty("DropDownWindowWidth", Unit.Empty); } set { SetUnitProperty("DropDownWindowWidth", Unit.Empty, value); } }
		public AnimationType AnimationType { get { return GetEnumProperty("AnimationType", AnimationType.Auto); } set { SetEnumProperty("AnimationType", AnimationType.Auto, value); } }
		public PopupHorizontalAlign PopupHorizontalAlign { get { return GetEnumProperty("PopupHorizontalAlign", PopupHorizontalAlign.LeftSides); } set { SetEnumProperty("PopupHorizontalAlign", PopupHorizontalAlign.LeftSides, value); } }
		public PopupVerticalAlign PopupVerticalAlign { get { return GetEnumProperty("PopupVerticalAlign", PopupVerticalAlign.Below); } set { SetEnumProperty("PopupVerticalAlign", PopupVerticalAlign.Below, value); } }
		public DefaultBoolean RenderIFrameForPopupElements { get { return GetDefaultBooleanProperty("RenderIFrameForPopupElements", DefaultBoolean.Default); } set { SetDefaultBooleanProperty("RenderIFrameForPopupElements", DefaultBoolean.Default, value); } }
		public bool ShowShadow { get { return GetBoolProperty("ShowShadow", true); } set { SetBoolProperty("ShowShadow", true, value); } }
	}

	/// <summary>A spin editor's buttons, their styles and its steps.</summary>
	public partial class SpinEditProperties {
		SpinButtons spinButtons;
		readonly SpinButtonStyle incrementButtonStyle = new SpinButtonStyle(), decrementButtonStyle = new SpinButtonStyle(),
			largeIncrementButtonStyle = new SpinButtonStyle(), largeDecrementButtonStyle = new SpinButtonStyle();
		public SpinButtons SpinButtons { get { return spinButtons ?? (spinButtons = CreateSpinButtons()); } }
		public SpinButtonStyle IncrementButtonStyle { get { return incrementButtonStyle; } }
		public SpinButtonStyle DecrementButtonStyle { get { return decrementButtonStyle; } }
		public SpinButtonStyle LargeIncrementButtonStyle { get { return largeIncrementButtonStyle; } }
		public SpinButtonStyle LargeDecrementButtonStyle { get { return largeDecrementButtonStyle; } }
		/// <summary>The step of the small spin buttons.</summary>
		public decimal Increment { get { return GetDecimalProperty("Increment", 1m); } set { SetDecimalProperty("Increment", 1m, value); } }
		/// <summary>The step of the large spin buttons.</summary>
		public decimal LargeIncrement { get { return GetDecimalProperty("LargeIncrement", 10m); } set { SetDecimalProperty("LargeIncrement", 10m, value); } }
	}

	public partial class ProgressBarProperties {
		readonly ProgressBarIndicatorStyle indicatorStyle = new ProgressBarIndicatorStyle();
		public ProgressBarIndicatorStyle IndicatorStyle { get { return indicatorStyle; } }
	}

	/// <summary>The spin buttons of an editor: which of them show, and their images.</summary>
	public partial class SpinButtons : EditButton {
		readonly ButtonImageProperties incrementImage = new ButtonImageProperties(), decrementImage = new ButtonImageProperties(),
			largeIncrementImage = new ButtonImageProperties(), largeDecrementImage = new ButtonImageProperties();
		public SpinButtons() { }
		public SpinButtons(IWebControlObject owner) { OwnerControl = owner; }
		/// <summary>The editor (or its settings) the buttons belong to.</summary>
		protected IWebControlObject OwnerControl { get; private set; }
		public bool ShowIncrementButtons { get { return GetBoolProperty("ShowIncrementButtons", true); } set { SetBoolProperty("ShowIncrementButtons", true, value); } }
		public bool ShowLargeIncrementButtons { get { return GetBoolProperty("ShowLargeIncrementButtons", false); } set { SetBoolProperty("ShowLargeIncrementButtons", false, value); } }
		public ButtonImageProperties IncrementImage { get { return incrementImage; } }
		public ButtonImageProperties DecrementImage { get { return decrementImage; } }
		public ButtonImageProperties LargeIncrementImage { get { return largeIncrementImage; } }
		public ButtonImageProperties LargeDecrementImage { get { return largeDecrementImage; } }
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			SpinButtons src = source as SpinButtons;
			if(src == null) return;
			IncrementImage.Assign(src.IncrementImage);
			DecrementImage.Assign(src.DecrementImage);
			LargeIncrementImage.Assign(src.LargeIncrementImage);
			LargeDecrementImage.Assign(src.LargeDecrementImage);
		}
	}

	/// <summary>What every editor shows of its settings: caption, help text and state styles, its images and the way it is drawn.</summary>
	public partial class ASPxEditBase {
		EditPropertiesBase ownStyleProperties;
		/// <summary>The settings that keep the styles: the editor's own, or (for an editor without settings) a plain set.</summary>
		EditPropertiesBase StyleProperties { get { return Properties ?? (ownStyleProperties ?? (ownStyleProperties = new EditPropertiesBase(this))); } }
		public EditorCaptionCellStyle CaptionCellStyle { get { return StyleProperties.CaptionCellStyle; } }
		public EditorCaptionStyle CaptionStyle { get { return StyleProperties.CaptionStyle; } }
		public HelpTextStyle HelpTextStyle { get { return StyleProperties.HelpTextStyle; } }
		public EditorDecorationStyle InvalidStyle { get { return StyleProperties.InvalidStyle; } }
		public EditorRootStyle RootStyle { get { return StyleProperties.RootStyle; } }
		public ReadOnlyStyle ReadOnlyStyle { get { return StyleProperties.ReadOnlyStyle; } }
		public Paddings Paddings { get { return StyleProperties.Style.Paddings; } }
		public string ImageFolder { get { return GetStringProperty("ImageFolder", string.Empty); } set { SetStringProperty("ImageFolder", string.Empty, value); } }
		public string SpriteCssFilePath { get { return GetStringProperty("SpriteCssFilePath", string.Empty); } set { SetStringProperty("SpriteCssFilePath", string.Empty, value); } }
		public string SpriteImageUrl { get { return GetStringProperty("SpriteImageUrl", string.Empty); } set { SetStringProperty("SpriteImageUrl", string.Empty, value); } }
		public bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
		public DefaultBoolean RightToLeft { get { return (DefaultBoolean)GetEnumProperty("RightToLeft", DefaultBoolean.Default); } set { SetEnumProperty("RightToLeft", DefaultBoolean.Default, value); } }
		/// <summary>Whether the editor is drawn as the browser's own input; a text editor keeps it in its settings.</summary>
		public bool Native {
			get { TextEditProperties p = Properties as TextEditProperties; return p != null ? p.Native : GetBoolProperty("Native", false); }
			set { TextEditProperties p = Properties as TextEditProperties; if(p != null) p.Native = value; else SetBoolProperty("Native", false, value); }
		}
		public bool AutoResizeWithContainer { get { return GetBoolProperty("AutoResizeWithContainer", false); } set { SetBoolProperty("AutoResizeWithContainer", false, value); } }
		public HorizontalAlign HorizontalAlign { get { return (HorizontalAlign)GetEnumProperty("HorizontalAlign", HorizontalAlign.NotSet); } set { SetEnumProperty("HorizontalAlign", HorizontalAlign.NotSet, value); } }
		/// <summary>The space in pixels between the editor's parts; a button editor keeps it in its settings.</summary>
		public int Spacing {
			get { ButtonEditProperties p = Properties as ButtonEditProperties; return p != null ? p.Spacing : GetIntProperty("Spacing", 0); }
			set { ButtonEditProperties p = Properties as ButtonEditProperties; if(p != null) p.Spacing = value; else SetIntProperty("Spacing", 0, value); }
		}
		/// <summary>The images and styles of the control that holds the editor (a grid, a form), which the editor's own ones fall back on.</summary>
		public ImagesBase ParentImages { get; set; }
		public StylesBase ParentStyles { get; set; }
		/// <summary>Whether the caption carries the required mark: only when its settings ask for it.</summary>
		protected internal bool ShowRequiredMark() {
			CaptionSettingsBase settings = StyleProperties.CaptionSettingsInternal;
			return settings != null && settings.RequiredMarkDisplayModeInternal == EditorRequiredMarkMode.Required;
		}
		/// <summary>Whether the caption carries the optional mark: only when its settings ask for it.</summary>
		protected internal bool ShowOptionalMark() {
			CaptionSettingsBase settings = StyleProperties.CaptionSettingsInternal;
			return settings != null && settings.RequiredMarkDisplayModeInternal == EditorRequiredMarkMode.Optional;
		}
	}

	public partial class ASPxEdit {
		/// <summary>Where the editor stands: None for an editor on its own, else the grid or form mode that made it.</summary>
		public EditorInplaceMode InplaceMode { get { return (EditorInplaceMode)GetEnumProperty("InplaceMode", EditorInplaceMode.None); } set { SetEnumProperty("InplaceMode", EditorInplaceMode.None, value); } }
	}

	/// <summary>A button editor's clear button and the look of its buttons, kept in its settings.</summary>
	public partial class ASPxButtonEditBase {
		ButtonEditProperties ButtonEditProperties { get { return (ButtonEditProperties)Properties; } }
		public ClearButton ClearButton { get { return Properties.ClearButton; } }
		public EditButtonStyle ButtonStyle { get { return ButtonEditProperties.ButtonStyle; } }
		public ButtonImageProperties ButtonEditEllipsisImage { get { return ButtonEditProperties.ButtonEditEllipsisImage; } }
		public CustomButtonsPosition CustomButtonsPosition { get { return ButtonEditProperties.CustomButtonsPosition; } set { ButtonEditProperties.CustomButtonsPosition = value; } }
	}

	/// <summary>A drop-down editor: its drop-down button and the popup window's placement, kept in its settings.</summary>
	public partial class ASPxDropDownEditBase {
		/// <summary>The name of the script that places popups; registered with the editor's scripts.</summary>
		protected internal const string PopupUtilsScriptResourceName = "DevExpress.Web.Scripts.PopupUtils.js";
		protected override EditPropertiesBase CreateProperties() { return new DropDownEditProperties(this); }
		DropDownEditProperties DropDownProperties { get { return (DropDownEditProperties)Properties; } }
		public DropDownButton DropDownButton { get { return DropDownProperties.DropDownButton; } }
		public AnimationType AnimationType { get { return DropDownProperties.AnimationType; } set { DropDownProperties.AnimationType = value; } }
		public PopupHorizontalAlign PopupHorizontalAlign { get { return DropDownProperties.PopupHorizontalAlign; } set { DropDownProperties.PopupHorizontalAlign = value; } }
		public PopupVerticalAlign PopupVerticalAlign { get { return DropDownProperties.PopupVerticalAlign; } set { DropDownProperties.PopupVerticalAlign = value; } }
		public DefaultBoolean RenderIFrameForPopupElements { get { return DropDownProperties.RenderIFrameForPopupElements; } set { DropDownProperties.RenderIFrameForPopupElements = value; } }
		public bool ShowShadow { get { return DropDownProperties.ShowShadow; } set { DropDownProperties.ShowShadow = value; } }
		protected void RegisterPopupUtilsScripts() { RegisterIncludeScript(typeof(ASPxDropDownEditBase), PopupUtilsScriptResourceName); }
	}

	/// <summary>A drop-down editor whose window holds a template of the page's controls.</summary>
	public partial class ASPxDropDownEdit {
		public ITemplate DropDownWindowTemplate { get; set; }
		/// <summary>The id of the container that the window's template is instantiated in.</summary>
		public string GetDropDownWindowTemplateContainerID() { return "DDTC"; }
		public DropDownWindowStyle DropDownWindowStyle { get { return ((DropDownEditProperties)Properties).DropDownWindowStyle; } }
		public Unit DropDownWindowHeight { get { return ((DropDownEditProperties)Properties).DropDownWindowHeight; } set { ((DropDownEditProperties)Properties).DropDownWindowHeight = value; } }
		public Unit DropDownWindowWidth { get { return ((DropDownEditProperties)Properties).DropDownWindowWidth; } set { ((DropDownEditProperties)Properties).DropDownWindowWidth = value; } }
	}

	public partial class ASPxSpinEditBase {
		/// <summary>The editor's spin buttons: a spin editor's settings hold them; an editor without spin settings has a set of its own.</summary>
		SpinButtons ownSpinButtons;
		protected internal virtual SpinButtons SpinButtonsInternal {
			get {
				SpinEditProperties properties = Properties as SpinEditProperties;
				return properties != null ? properties.SpinButtons : (ownSpinButtons ?? (ownSpinButtons = new SpinButtons(this)));
			}
		}
		SpinButtonStyle ownIncrementButtonStyle, ownDecrementButtonStyle, ownLargeIncrementButtonStyle, ownLargeDecrementButtonStyle;
		/// <summary>The spin buttons' styles: those of a spin editor's settings, else the editor's own.</summary>
		public SpinButtonStyle IncrementButtonStyle { get { SpinEditProperties p = Properties as SpinEditProperties; return p != null ? p.IncrementButtonStyle : (ownIncrementButtonStyle ?? (ownIncrementButtonStyle = new SpinButtonStyle())); } }
		public SpinButtonStyle DecrementButtonStyle { get { SpinEditProperties p = Properties as SpinEditProperties; return p != null ? p.DecrementButtonStyle : (ownDecrementButtonStyle ?? (ownDecrementButtonStyle = new SpinButtonStyle())); } }
		public SpinButtonStyle LargeIncrementButtonStyle { get { SpinEditProperties p = Properties as SpinEditProperties; return p != null ? p.LargeIncrementButtonStyle : (ownLargeIncrementButtonStyle ?? (ownLargeIncrementButtonStyle = new SpinButtonStyle())); } }
		public SpinButtonStyle LargeDecrementButtonStyle { get { SpinEditProperties p = Properties as SpinEditProperties; return p != null ? p.LargeDecrementButtonStyle : (ownLargeDecrementButtonStyle ?? (ownLargeDecrementButtonStyle = new SpinButtonStyle())); } }
	}

	/// <summary>A numeric spin editor: its spin buttons, their styles and its steps, kept in its settings.</summary>
	public partial class ASPxSpinEdit {
		protected override EditPropertiesBase CreateProperties() { return new SpinEditProperties(this); }
		SpinEditProperties SpinProperties { get { return (SpinEditProperties)Properties; } }
		public SpinButtons SpinButtons { get { return SpinProperties.SpinButtons; } }
		public decimal Increment { get { return SpinProperties.Increment; } set { SpinProperties.Increment = value; } }
		public decimal LargeIncrement { get { return SpinProperties.LargeIncrement; } set { SpinProperties.LargeIncrement = value; } }
	}
}

namespace DevExpress.Web {
	/// <summary>The scheduler's tool tips (appointment, dragged appointment, selection): controls that the scheduler's tool-tip block holds and the owner they belong to.</summary>
	public partial class ASPxSchedulerAppointmentToolTipControl : ASPxInternalWebControl {
		public ASPxSchedulerAppointmentToolTipControl() { }
		public ASPxSchedulerAppointmentToolTipControl(ASPxWebControl control) { Control = control; }
		protected ASPxWebControl Control { get; private set; }
	}
	public partial class ASPxSchedulerAppointmentDragToolTipControl : ASPxInternalWebControl {
		public ASPxSchedulerAppointmentDragToolTipControl() { }
		public ASPxSchedulerAppointmentDragToolTipControl(ASPxWebControl control) { Control = control; }
		protected ASPxWebControl Control { get; private set; }
	}
	public partial class ASPxSchedulerSelectionToolTtipControl : ASPxInternalWebControl {
		public ASPxSchedulerSelectionToolTtipControl() { }
		public ASPxSchedulerSelectionToolTtipControl(ASPxWebControl control) { Control = control; }
		protected ASPxWebControl Control { get; private set; }
	}
}

namespace DevExpress.Web.Internal {
	/// <summary>The library's own state classes that a control's element carries.</summary>
	public static class DXCssClasses {
		public const string Disabled = "dxbs-disabled";
	}
}

namespace DevExpress.Web {
	/// <summary>Whether a menu selects the item whose url is the page's own: never, by the path, or by the path and query.</summary>
	public enum SyncSelectionMode { None, CurrentPath, CurrentPathAndQuery }

	public partial class ASPxMenuBase {
		/// <summary>How the menu picks its selected item from the page's url (with AllowSelectItem on).</summary>
		public SyncSelectionMode SyncSelectionMode { get { return (SyncSelectionMode)GetEnumProperty("SyncSelectionMode", SyncSelectionMode.CurrentPathAndQuery); } set { SetEnumProperty("SyncSelectionMode", SyncSelectionMode.CurrentPathAndQuery, value); } }
	}
}

namespace DevExpress.Web {
	using System.Web.UI.WebControls;

	/// <summary>The client-side events of a button editor: those of every editor and the click of one of its buttons.</summary>
	public class ButtonEditClientSideEvents : NamedClientSideEvents {
		public ButtonEditClientSideEvents(IPropertiesOwner owner) : base(owner) { }
		public string ButtonClick { get { return this["ButtonClick"]; } set { this["ButtonClick"] = value; } }
	}

	public partial class ASPxEditBase {
		/// <summary>The control whose look the editor takes on when it is drawn inside it (a list box's filter, a grid's cell).</summary>
		public ASPxWebControl ParentSkinOwner { get; set; }
	}

	/// <summary>A text editor's prompt shown while it is empty, and the browser's own completion.</summary>
	public partial class ASPxTextEdit {
		public string NullText { get { return TextEditProperties.NullText; } set { TextEditProperties.NullText = value; } }
		public NullTextDisplayMode NullTextDisplayMode { get { return (NullTextDisplayMode)GetEnumProperty("NullTextDisplayMode", NullTextDisplayMode.Unfocused); } set { SetEnumProperty("NullTextDisplayMode", NullTextDisplayMode.Unfocused, value); } }
		public AutoCompleteType AutoCompleteType { get { return (AutoCompleteType)GetEnumProperty("AutoCompleteType", AutoCompleteType.None); } set { SetEnumProperty("AutoCompleteType", AutoCompleteType.None, value); } }
	}

	public partial class ASPxButtonEditBase {
		/// <summary>Whether the clear button always shows (it is hidden unless asked for); setting it shows the button.</summary>
		public bool ForceShowClearButtonAlways {
			get { return GetBoolProperty("ForceShowClearButtonAlways", false); }
			set {
				SetBoolProperty("ForceShowClearButtonAlways", false, value);
				if(value) Properties.ClearButton.Visible = true;
			}
		}
		public new ButtonEditClientSideEvents ClientSideEvents { get { return (ButtonEditClientSideEvents)ClientSideEventsInternal; } }
		protected override ClientSideEventsBase CreateClientSideEvents() { return new ButtonEditClientSideEvents(this); }
	}
}

namespace DevExpress.Web {
	public partial class EditButton {
		/// <summary>The text shown when the pointer rests on the button.</summary>
		public string ToolTip { get { return GetStringProperty("ToolTip", string.Empty); } set { SetStringProperty("ToolTip", string.Empty, value); } }
	}

	/// <summary>The client-side events of a button: those of every control and its click.</summary>
	public class ButtonClientSideEvents : NamedClientSideEvents {
		public ButtonClientSideEvents(IPropertiesOwner owner) : base(owner) { }
		public string Click { get { return this["Click"]; } set { this["Click"] = value; } }
	}

	public partial class ASPxButton {
		public ButtonClientSideEvents ClientSideEvents { get { return (ButtonClientSideEvents)ClientSideEventsInternal; } }
		protected override ClientSideEventsBase CreateClientSideEvents() { return new ButtonClientSideEvents(this); }
	}
}
