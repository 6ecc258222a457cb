// Stand-in for the outside web-controls library: the text, button, memo and drop-down editor members that 053's Bootstrap editors use.
namespace DevExpress.Web {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;

	/// <summary>How a text editor shows its help text: beside the input, or in a popup.</summary>
	public enum HelpTextDisplayMode { Inline, Popup }

	public partial class TextEditHelpTextSettings {
		public HelpTextDisplayMode DisplayMode { get { return GetEnumProperty("DisplayMode", HelpTextDisplayMode.Inline); } set { SetEnumProperty("DisplayMode", HelpTextDisplayMode.Inline, value); } }
	}

	public partial class ASPxInternalWebControl {
		/// <summary>Whether the control and every control around it are enabled.</summary>
		public new bool IsEnabled() { return Enabled && base.IsEnabled; }
	}

	public partial class ASPxEditBase {
		/// <summary>Whether the editor and every control around it are enabled.</summary>
		public new bool IsEnabled() { return Enabled && base.IsEnabled; }
		public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
		public bool IsClientVisible() { return ClientVisible; }
	}

	public partial class ASPxEdit {
		/// <summary>An error frame is drawn when the editor shows one and its errors are displayed at all.</summary>
		protected internal virtual bool IsErrorFrameRequired { get { return ShowErrorFrame && ValidationSettings.ErrorDisplayMode != ErrorDisplayMode.None; } }
	}

	/// <summary>A text editor: caption, help text and the input's state, kept in the editor's properties.</summary>
	public partial class ASPxTextEdit {
		TextEditHelpTextSettings helpTextSettings;
		protected override EditPropertiesBase CreateProperties() { return new TextEditProperties(this); }
		protected TextEditProperties TextEditProperties { get { return (TextEditProperties)Properties; } }
		public string Caption { get { return Properties.Caption; } set { Properties.Caption = value; } }
		public EditorCaptionSettings CaptionSettings { get { return Properties.CaptionSettings; } }
		public string HelpText { get { return GetStringProperty("HelpText", string.Empty); } set { SetStringProperty("HelpText", string.Empty, value); } }
		/// <summary>The help text settings: those of the editor's properties (button editors, memos), else the editor's own.</summary>
		public TextEditHelpTextSettings HelpTextSettings {
			get {
				ButtonEditProperties buttonEditProperties = Properties as ButtonEditProperties;
				if(buttonEditProperties != null) return buttonEditProperties.HelpTextSettings;
				MemoProperties memoProperties = Properties as MemoProperties;
				if(memoProperties != null) return memoProperties.HelpTextSettings;
				return helpTextSettings ?? (helpTextSettings = new TextEditHelpTextSettings(this));
			}
		}
		public int MaxLength { get { return TextEditProperties.MaxLength; } set { TextEditProperties.MaxLength = value; } }
		public bool ReadOnly { get { return GetBoolProperty("ReadOnly", false); } set { SetBoolProperty("ReadOnly", false, value); } }
		public bool Password { get { return GetBoolProperty("Password", false); } set { SetBoolProperty("Password", false, value); } }
		public override bool EncodeHtml { get { return GetBoolProperty("EncodeHtml", true); } set { SetBoolProperty("EncodeHtml", true, value); } }
		/// <summary>Whether the input posts its value back (an input with no name posts nothing).</summary>
		public bool SendValueToServer { get { return GetBoolProperty("SendValueToServer", true); } set { SetBoolProperty("SendValueToServer", true, value); } }
		/// <summary>The caption as drawn: the text with a colon when the caption settings ask for one.</summary>
		public string GetActualCaption() {
			string caption = Caption;
			if(string.IsNullOrEmpty(caption) || !Properties.CaptionSettingsInternal.ShowColonInternal || caption.EndsWith(":")) return caption;
			return caption + ":";
		}
		/// <summary>The caption's required (optional) mark, when its settings ask for one; else empty.</summary>
		public string GetRequiredMark() { return ShowRequiredMark() ? Properties.CaptionSettingsInternal.RequiredMarkInternal : string.Empty; }
		public string GetOptionalMark() { return ShowOptionalMark() ? Properties.CaptionSettingsInternal.OptionalMarkInternal : string.Empty; }
		/// <summary>The id of the input element that a caption label points at.</summary>
		public virtual string GetAssociatedControlID() { return ClientID + "_I"; }
		public virtual string GetInputText() { return Properties.GetDisplayText(Value); }
		public virtual bool IsUserInputAllowed() { return !ReadOnly; }
		/// <summary>A mask is never set on these editors, so their input is never masked.</summary>
		public virtual bool IsMaskCapabilitiesEnabled() { return false; }
		/// <summary>A disabled editor is drawn disabled, not read-only, unless a derived editor asks otherwise.</summary>
		public virtual bool UseReadOnlyForDisabled() { return false; }
	}

	public partial class ASPxTextBox {
		protected override EditPropertiesBase CreateProperties() { return new TextBoxProperties(this); }
	}

	public partial class ASPxMemo {
		protected override EditPropertiesBase CreateProperties() { return new MemoProperties(this); }
		public int Rows { get { return ((MemoProperties)Properties).Rows; } set { ((MemoProperties)Properties).Rows = value; } }
		public int Columns { get { return GetIntProperty("Columns", 0); } set { SetIntProperty("Columns", 0, value); } }
		/// <summary>With a limit set, the textarea's maxlength attribute does the limiting; no script is needed for it.</summary>
		public bool MaxLengthScriptNativeImplementation() { return MaxLength > 0; }
	}

	/// <summary>A text editor with buttons: its buttons and their ids.</summary>
	public partial class ASPxButtonEditBase : ASPxTextEdit {
		protected override EditPropertiesBase CreateProperties() { return new ButtonEditProperties(this); }
		public EditButtonCollection Buttons { get { return ((ButtonEditProperties)Properties).Buttons; } }
		public ITemplate ButtonTemplate { get; set; }
		public ITemplate GetButtonTemplate() { return ButtonTemplate; }
		/// <summary>A button's element id: the editor's id, "_B" and the button's index (-1 for the clear button).</summary>
		public string GetButtonID(EditButton button) {
			int index = button is ClearButton ? -1 : Buttons.IndexOf(button);
			return ClientID + "_B" + index;
		}
		public bool IsButtonEnabled(EditButton button) { return button != null && button.Enabled && IsEnabled(); }
	}

	public partial class ButtonEditProperties {
		EditButtonCollection buttons;
		TextEditHelpTextSettings helpTextSettings;
		public EditButtonCollection Buttons { get { return buttons ?? (buttons = CreateButtons()); } }
		public TextEditHelpTextSettings HelpTextSettings { get { return helpTextSettings ?? (helpTextSettings = CreateHelpTextSettings()); } }
	}

	public partial class EditPropertiesBase {
		ClearButton clearButton;
		/// <summary>The button that clears the editor's value; an editor without one never shows it.</summary>
		public ClearButton ClearButton { get { return clearButton ?? (clearButton = CreateClearButton()); } }
		protected virtual ClearButton CreateClearButton() { return new ClearButton(); }
		public bool IsClearButtonVisible() { return ClearButton.Visible; }
	}

	public partial class DropDownButton : EditButton {
		public DropDownButton() { }
	}


	public partial class ASPxDropDownEditBase {
		/// <summary>Whether the editor draws the popup that holds its drop-down window.</summary>
		public virtual bool NeedPopupControl { get { return true; } }
	}
}

namespace DevExpress.Web.Internal {
	using System;
	using System.Web.UI.WebControls;

	public static partial class RenderUtils {
		/// <summary>Shows or hides a control; with setHidden a hidden control stays in the markup, hidden by its style.</summary>
		public static void SetVisibility(WebControl control, bool visible, bool keepInMarkup = false, bool setHidden = false) {
			SetVisibility(control, visible, keepInMarkup || setHidden);
		}
		/// <summary>Gives a textarea its size in characters (columns) and lines (rows); a zero leaves the size unset.</summary>
		public static void PrepareTextArea(WebControl textArea, int columns, int rows) {
			if(textArea == null) return;
			if(columns > 0) textArea.Attributes["cols"] = columns.ToString(System.Globalization.CultureInfo.InvariantCulture);
			if(rows > 0) textArea.Attributes["rows"] = rows.ToString(System.Globalization.CultureInfo.InvariantCulture);
		}
	}

	public static partial class CommonUtils {
		/// <summary>The text an input's value attribute gets: empty for no value, else the value in the invariant culture.</summary>
		public static string ValueToString(object value) {
			if(value == null || value is DBNull) return string.Empty;
			return Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture);
		}
	}
}
