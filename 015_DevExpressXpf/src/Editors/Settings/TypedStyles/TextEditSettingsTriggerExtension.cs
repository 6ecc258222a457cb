/*
 * Wraps TextEditSettings dependency properties as strongly typed CLR properties on a trigger
 * extension. They cover text input behavior, mask formatting, trimming, wrapping, validation
 * timing and highlighting. Every getter calls the inherited GetValue<T> with a TextEditSettings
 * dependency property and typeof(TextEditSettings), and every setter hands the value to SetValue
 * with that same dependency property. The class declares no fields of its own.
 * ButtonEditSettingsTriggerExtension derives from it and adds the ButtonEditSettings members in
 * the same pattern.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	using System.Windows;
	using System.Windows.Controls;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Windows.Markup;
	using System.Globalization;
	using DevExpress.Xpf.TypedStyles;
	/// <summary>
	/// To add a setting, pair one TextEditSettings dependency property with a getter and a setter
	/// on that key. Give the description attribute the exact property name, as every member here
	/// does.
	/// </summary>
	public class TextEditSettingsTriggerExtension : DevExpress.Xpf.Editors.Settings.TypedStyles.BaseEditSettingsTriggerExtension {
		/// <summary>
		/// The Category argument groups the property under Behavior in a designer property grid,
		/// and members without a Category fall into the grid's default group.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "AcceptsReturn"), Category("Behavior")]
		public bool AcceptsReturn {
			get { return GetValue<bool>(TextEditSettings.AcceptsReturnProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.AcceptsReturnProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "AllowSpinOnMouseWheel"), Category("Behavior")]
		public bool AllowSpinOnMouseWheel {
			get { return GetValue<bool>(TextEditSettings.AllowSpinOnMouseWheelProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.AllowSpinOnMouseWheelProperty, value); }
		}
		/// <summary>
		/// Uses the WPF CharacterCasing enum from System.Windows.Controls, passed to SetValue
		/// without conversion.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "CharacterCasing"), Category("Behavior")]
		public CharacterCasing CharacterCasing {
			get { return GetValue<CharacterCasing>(TextEditSettings.CharacterCasingProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.CharacterCasingProperty, value); }
		}
		/// <summary>
		/// Takes a ControlTemplate instance and passes the reference to SetValue.
		/// </summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(TextEditSettings), "EditNonEditableTemplate")]
		public ControlTemplate EditNonEditableTemplate {
			get { return GetValue<ControlTemplate>(TextEditSettings.EditNonEditableTemplateProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.EditNonEditableTemplateProperty, value); }
		}
		/// <summary>
		/// A string, so both null and empty can be assigned, and this setter does not parse or
		/// check the mask text.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "Mask"), Category("Format")]
		public string Mask {
			get { return GetValue<string>(TextEditSettings.MaskProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskProperty, value); }
		}
		/// <summary>
		/// AutoCompleteType is the editor enum from DevExpress.Xpf.Editors, written fully qualified
		/// like MaskType and HighlightedTextCriteria.
		/// </summary>
		[Category("Format"), DXTypedStyleDescription(typeof(TextEditSettings), "MaskAutoComplete")]
		public DevExpress.Xpf.Editors.AutoCompleteType MaskAutoComplete {
			get { return GetValue<DevExpress.Xpf.Editors.AutoCompleteType>(TextEditSettings.MaskAutoCompleteProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskAutoCompleteProperty, value); }
		}
		/// <summary>
		/// MaskBeepOnError, MaskIgnoreBlank, MaskSaveLiteral, MaskShowPlaceHolders and
		/// MaskUseAsDisplayFormat are plain bool flags, each on its own key, so none of them can be
		/// null here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskBeepOnError"), Category("Format")]
		public bool MaskBeepOnError {
			get { return GetValue<bool>(TextEditSettings.MaskBeepOnErrorProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskBeepOnErrorProperty, value); }
		}
		/// <summary>
		/// CultureInfo is a reference type, so null can be set, and this member is the only user of
		/// the System.Globalization import.
		/// </summary>
		[Category("Format"), DXTypedStyleDescription(typeof(TextEditSettings), "MaskCulture")]
		public CultureInfo MaskCulture {
			get { return GetValue<CultureInfo>(TextEditSettings.MaskCultureProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskCultureProperty, value); }
		}
		[Category("Format"), DXTypedStyleDescription(typeof(TextEditSettings), "MaskIgnoreBlank")]
		public bool MaskIgnoreBlank {
			get { return GetValue<bool>(TextEditSettings.MaskIgnoreBlankProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskIgnoreBlankProperty, value); }
		}
		/// <summary>
		/// A single char, so a placeholder of more than one character cannot be expressed through
		/// this property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskPlaceHolder"), Category("Format")]
		public char MaskPlaceHolder {
			get { return GetValue<char>(TextEditSettings.MaskPlaceHolderProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskPlaceHolderProperty, value); }
		}
		[Category("Format"), DXTypedStyleDescription(typeof(TextEditSettings), "MaskSaveLiteral")]
		public bool MaskSaveLiteral {
			get { return GetValue<bool>(TextEditSettings.MaskSaveLiteralProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskSaveLiteralProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskShowPlaceHolders"), Category("Format")]
		public bool MaskShowPlaceHolders {
			get { return GetValue<bool>(TextEditSettings.MaskShowPlaceHoldersProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskShowPlaceHoldersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskType"), Category("Format")]
		public DevExpress.Xpf.Editors.MaskType MaskType {
			get { return GetValue<DevExpress.Xpf.Editors.MaskType>(TextEditSettings.MaskTypeProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskTypeProperty, value); }
		}
		[Category("Format"), DXTypedStyleDescription(typeof(TextEditSettings), "MaskUseAsDisplayFormat")]
		public bool MaskUseAsDisplayFormat {
			get { return GetValue<bool>(TextEditSettings.MaskUseAsDisplayFormatProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskUseAsDisplayFormatProperty, value); }
		}
		/// <summary>
		/// Any int, including zero or a negative value, is passed on to SetValue, because this
		/// class applies no range check.
		/// </summary>
		[Category("Behavior"), DXTypedStyleDescription(typeof(TextEditSettings), "MaxLength")]
		public int MaxLength {
			get { return GetValue<int>(TextEditSettings.MaxLengthProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaxLengthProperty, value); }
		}
		/// <summary>
		/// Nullable TextWrapping, unlike TextWrapping further down, so only this wrapping setting
		/// can carry null through its setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "PrintTextWrapping")]
		public TextWrapping? PrintTextWrapping {
			get { return GetValue<TextWrapping?>(TextEditSettings.PrintTextWrappingProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.PrintTextWrappingProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(TextEditSettings), "SelectAllOnMouseUp")]
		public bool SelectAllOnMouseUp {
			get { return GetValue<bool>(TextEditSettings.SelectAllOnMouseUpProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.SelectAllOnMouseUpProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "ShowTooltipForTrimmedText"), Category("Behavior")]
		public bool ShowTooltipForTrimmedText {
			get { return GetValue<bool>(TextEditSettings.ShowTooltipForTrimmedTextProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.ShowTooltipForTrimmedTextProperty, value); }
		}
		/// <summary>
		/// TextDecorationCollection is a WPF collection type, and the reference is handed to
		/// SetValue as is.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "TextDecorations"), Category("Behavior")]
		public TextDecorationCollection TextDecorations {
			get { return GetValue<TextDecorationCollection>(TextEditSettings.TextDecorationsProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.TextDecorationsProperty, value); }
		}
		/// <summary>
		/// The chosen trimming is written on its own key, with no link to
		/// ShowTooltipForTrimmedText, which is set separately.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "TextTrimming"), Category("Behavior")]
		public TextTrimming TextTrimming {
			get { return GetValue<TextTrimming>(TextEditSettings.TextTrimmingProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.TextTrimmingProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(TextEditSettings), "TextWrapping")]
		public TextWrapping TextWrapping {
			get { return GetValue<TextWrapping>(TextEditSettings.TextWrappingProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.TextWrappingProperty, value); }
		}
		/// <summary>
		/// Holds a DataTemplate reference for the trimmed-text tooltip key, and null can be
		/// assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "TrimmedTextToolTipContentTemplate"), Category("Behavior")]
		public DataTemplate TrimmedTextToolTipContentTemplate {
			get { return GetValue<DataTemplate>(TextEditSettings.TrimmedTextToolTipContentTemplateProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.TrimmedTextToolTipContentTemplateProperty, value); }
		}
		/// <summary>
		/// ValidateOnEnterKeyPressed and ValidateOnTextInput are separate bool keys with no
		/// Category, so they appear in the default group.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "ValidateOnEnterKeyPressed")]
		public bool ValidateOnEnterKeyPressed {
			get { return GetValue<bool>(TextEditSettings.ValidateOnEnterKeyPressedProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.ValidateOnEnterKeyPressedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "ValidateOnTextInput")]
		public bool ValidateOnTextInput {
			get { return GetValue<bool>(TextEditSettings.ValidateOnTextInputProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.ValidateOnTextInputProperty, value); }
		}
		/// <summary>
		/// HighlightedText and HighlightedTextCriteria are separate keys, so setting one here does
		/// not change the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "HighlightedText"), Category("Behavior")]
		public string HighlightedText {
			get { return GetValue<string>(TextEditSettings.HighlightedTextProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.HighlightedTextProperty, value); }
		}
		[Category("Behavior"), DXTypedStyleDescription(typeof(TextEditSettings), "HighlightedTextCriteria")]
		public DevExpress.Xpf.Editors.HighlightedTextCriteria HighlightedTextCriteria {
			get { return GetValue<DevExpress.Xpf.Editors.HighlightedTextCriteria>(TextEditSettings.HighlightedTextCriteriaProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.HighlightedTextCriteriaProperty, value); }
		}
	}
}
