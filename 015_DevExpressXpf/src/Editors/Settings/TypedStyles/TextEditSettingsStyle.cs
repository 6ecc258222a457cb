/*
 * Exposes the dependency properties of TextEditSettings as ordinary CLR properties on a typed
 * style, so a style aimed at TextEditSettings can be written with checked property names and value
 * types. Each setting comes as a pair. The typed property reads through the base GetValue<T> and
 * writes through SetValue. The companion _Source property accepts a MarkupExtension, hands it to
 * SetSource and reads it back through GetSource_. Both members of a pair pass the same
 * TextEditSettings dependency property field, so they address one setting, and
 * BaseEditSettingsStyle decides how a value and a source set for the same property interact. The
 * class declares no fields, so all storage lives in the base class.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.Primitives;
	using System.Windows.Markup;
	using System.Globalization;
	using DevExpress.Xpf.Editors.Settings;
	using DevExpress.Xpf.TypedStyles;
	/// <summary>
	/// Adds the TextEditSettings members on top of those handled by BaseEditSettingsStyle. Every
	/// accessor here is a one-line delegation, so a new member follows the same pattern: a typed
	/// property and a _Source property, both keyed by the same dependency property field.
	/// </summary>
	public class TextEditSettingsStyle : BaseEditSettingsStyle {
		/// <summary>
		/// Tells the base class which settings type this style targets. Every typed getter below
		/// repeats typeof(TextEditSettings) as its owner argument, and every
		/// DXTypedStyleDescription attribute names it too, so changing the target type means
		/// changing all of those to match.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TextEditSettings); }
		#region AcceptsReturn
		/// <summary>
		/// Ties this CLR property to the member named "AcceptsReturn" on TextEditSettings. The
		/// string is not checked by the compiler, so renaming a property without updating its
		/// attribute leaves the description pointing at the old name. Category places the property
		/// under Behavior in a designer property grid.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "AcceptsReturn")]
		[System.ComponentModel.Category("Behavior")]
		public bool AcceptsReturn {
			// GetValue<bool> receives both the dependency property and its owning type, and its
			// result is cast to bool. Every typed getter in the class has this shape, with only
			// the type argument, the cast and the property field changing.
			get { return (bool)GetValue<bool>(TextEditSettings.AcceptsReturnProperty, typeof(TextEditSettings)); }
			// Assigning AcceptsReturn = true passes AcceptsReturnProperty and true to SetValue.
			// Nothing here validates or coerces the value, so any checking happens in the base
			// class or in the dependency property's own metadata.
			set { SetValue(TextEditSettings.AcceptsReturnProperty, value); }
		}
		/// <summary>
		/// Carries the same description name as the typed property above, so both members of the
		/// pair present as one setting.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "AcceptsReturn")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension AcceptsReturn_Source {
			// Unlike the typed getter, GetSource_ receives only the dependency property and no
			// owner type. It returns whatever MarkupExtension the base class holds for that
			// property.
			get { return GetSource_(TextEditSettings.AcceptsReturnProperty); }
			// Takes a MarkupExtension object instead of a literal value and passes it to SetSource
			// with the same dependency property field as the typed setter. This keeps the pair
			// pointed at one setting.
			set { SetSource(TextEditSettings.AcceptsReturnProperty, value); }
		}
		#endregion
		#region AllowSpinOnMouseWheel
		[DXTypedStyleDescription(typeof(TextEditSettings), "AllowSpinOnMouseWheel")]
		[System.ComponentModel.Category("Behavior")]
		public bool AllowSpinOnMouseWheel {
			get { return (bool)GetValue<bool>(TextEditSettings.AllowSpinOnMouseWheelProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.AllowSpinOnMouseWheelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "AllowSpinOnMouseWheel")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension AllowSpinOnMouseWheel_Source {
			get { return GetSource_(TextEditSettings.AllowSpinOnMouseWheelProperty); }
			set { SetSource(TextEditSettings.AllowSpinOnMouseWheelProperty, value); }
		}
		#endregion
		#region CharacterCasing
		/// <summary>
		/// Typed as the WPF CharacterCasing enum, so only its members, Normal, Lower and Upper, can
		/// be assigned from code.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "CharacterCasing")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Controls.CharacterCasing CharacterCasing {
			// The enum type appears three times on this line: as the return type, as the cast and
			// as the type argument to GetValue. If the property's type changes, all three must
			// change together with the declaration above.
			get { return (System.Windows.Controls.CharacterCasing)GetValue<System.Windows.Controls.CharacterCasing>(TextEditSettings.CharacterCasingProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.CharacterCasingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "CharacterCasing")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension CharacterCasing_Source {
			get { return GetSource_(TextEditSettings.CharacterCasingProperty); }
			set { SetSource(TextEditSettings.CharacterCasingProperty, value); }
		}
		#endregion
		#region EditNonEditableTemplate
		/// <summary>
		/// ControlTemplate is a reference type, so null can be assigned and is passed to SetValue
		/// as is. What a null template means for the editor is decided by TextEditSettings, not
		/// here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "EditNonEditableTemplate")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Controls.ControlTemplate EditNonEditableTemplate {
			get { return (System.Windows.Controls.ControlTemplate)GetValue<System.Windows.Controls.ControlTemplate>(TextEditSettings.EditNonEditableTemplateProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.EditNonEditableTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "EditNonEditableTemplate")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension EditNonEditableTemplate_Source {
			get { return GetSource_(TextEditSettings.EditNonEditableTemplateProperty); }
			set { SetSource(TextEditSettings.EditNonEditableTemplateProperty, value); }
		}
		#endregion
		#region Mask
		/// <summary>
		/// The Mask members from here through MaskUseAsDisplayFormat are placed in the Format
		/// category, while the other members use Behavior or have no category. The grouping comes
		/// only from these attributes and has no effect on how the values are stored.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "Mask")]
		[System.ComponentModel.Category("Format")]
		public string Mask {
			get { return (string)GetValue<string>(TextEditSettings.MaskProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "Mask")]
		[System.ComponentModel.Category("Format")]
		public System.Windows.Markup.MarkupExtension Mask_Source {
			get { return GetSource_(TextEditSettings.MaskProperty); }
			set { SetSource(TextEditSettings.MaskProperty, value); }
		}
		#endregion
		#region MaskAutoComplete
		/// <summary>
		/// AutoCompleteType is the DevExpress.Xpf.Editors enum, written with its full namespace
		/// like every other type in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskAutoComplete")]
		[System.ComponentModel.Category("Format")]
		public DevExpress.Xpf.Editors.AutoCompleteType MaskAutoComplete {
			// The cast and the type argument both name DevExpress.Xpf.Editors.AutoCompleteType, so
			// they match the declared property type.
			get { return (DevExpress.Xpf.Editors.AutoCompleteType)GetValue<DevExpress.Xpf.Editors.AutoCompleteType>(TextEditSettings.MaskAutoCompleteProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskAutoCompleteProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskAutoComplete")]
		[System.ComponentModel.Category("Format")]
		public System.Windows.Markup.MarkupExtension MaskAutoComplete_Source {
			get { return GetSource_(TextEditSettings.MaskAutoCompleteProperty); }
			set { SetSource(TextEditSettings.MaskAutoCompleteProperty, value); }
		}
		#endregion
		#region MaskBeepOnError
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskBeepOnError")]
		[System.ComponentModel.Category("Format")]
		public bool MaskBeepOnError {
			get { return (bool)GetValue<bool>(TextEditSettings.MaskBeepOnErrorProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskBeepOnErrorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskBeepOnError")]
		[System.ComponentModel.Category("Format")]
		public System.Windows.Markup.MarkupExtension MaskBeepOnError_Source {
			get { return GetSource_(TextEditSettings.MaskBeepOnErrorProperty); }
			set { SetSource(TextEditSettings.MaskBeepOnErrorProperty, value); }
		}
		#endregion
		#region MaskCulture
		/// <summary>
		/// CultureInfo is a reference type, so null passes through this setter unchanged to
		/// SetValue. Which culture the mask then uses is up to TextEditSettings.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskCulture")]
		[System.ComponentModel.Category("Format")]
		public System.Globalization.CultureInfo MaskCulture {
			get { return (System.Globalization.CultureInfo)GetValue<System.Globalization.CultureInfo>(TextEditSettings.MaskCultureProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskCultureProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskCulture")]
		[System.ComponentModel.Category("Format")]
		public System.Windows.Markup.MarkupExtension MaskCulture_Source {
			get { return GetSource_(TextEditSettings.MaskCultureProperty); }
			set { SetSource(TextEditSettings.MaskCultureProperty, value); }
		}
		#endregion
		#region MaskIgnoreBlank
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskIgnoreBlank")]
		[System.ComponentModel.Category("Format")]
		public bool MaskIgnoreBlank {
			get { return (bool)GetValue<bool>(TextEditSettings.MaskIgnoreBlankProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskIgnoreBlankProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskIgnoreBlank")]
		[System.ComponentModel.Category("Format")]
		public System.Windows.Markup.MarkupExtension MaskIgnoreBlank_Source {
			get { return GetSource_(TextEditSettings.MaskIgnoreBlankProperty); }
			set { SetSource(TextEditSettings.MaskIgnoreBlankProperty, value); }
		}
		#endregion
		#region MaskPlaceHolder
		/// <summary>
		/// Typed as char, so exactly one character is stored. A string value cannot be assigned
		/// from code without first picking a character.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskPlaceHolder")]
		[System.ComponentModel.Category("Format")]
		public char MaskPlaceHolder {
			get { return (char)GetValue<char>(TextEditSettings.MaskPlaceHolderProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskPlaceHolderProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskPlaceHolder")]
		[System.ComponentModel.Category("Format")]
		public System.Windows.Markup.MarkupExtension MaskPlaceHolder_Source {
			get { return GetSource_(TextEditSettings.MaskPlaceHolderProperty); }
			set { SetSource(TextEditSettings.MaskPlaceHolderProperty, value); }
		}
		#endregion
		#region MaskSaveLiteral
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskSaveLiteral")]
		[System.ComponentModel.Category("Format")]
		public bool MaskSaveLiteral {
			get { return (bool)GetValue<bool>(TextEditSettings.MaskSaveLiteralProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskSaveLiteralProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskSaveLiteral")]
		[System.ComponentModel.Category("Format")]
		public System.Windows.Markup.MarkupExtension MaskSaveLiteral_Source {
			get { return GetSource_(TextEditSettings.MaskSaveLiteralProperty); }
			set { SetSource(TextEditSettings.MaskSaveLiteralProperty, value); }
		}
		#endregion
		#region MaskShowPlaceHolders
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskShowPlaceHolders")]
		[System.ComponentModel.Category("Format")]
		public bool MaskShowPlaceHolders {
			get { return (bool)GetValue<bool>(TextEditSettings.MaskShowPlaceHoldersProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskShowPlaceHoldersProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskShowPlaceHolders")]
		[System.ComponentModel.Category("Format")]
		public System.Windows.Markup.MarkupExtension MaskShowPlaceHolders_Source {
			get { return GetSource_(TextEditSettings.MaskShowPlaceHoldersProperty); }
			set { SetSource(TextEditSettings.MaskShowPlaceHoldersProperty, value); }
		}
		#endregion
		#region MaskType
		/// <summary>
		/// The property shares its name with the enum type DevExpress.Xpf.Editors.MaskType. The
		/// fully qualified type name keeps the type apart from this property wherever both could be
		/// meant inside the class.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskType")]
		[System.ComponentModel.Category("Format")]
		public DevExpress.Xpf.Editors.MaskType MaskType {
			// The cast and the type argument also use the qualified name, so they resolve to the
			// enum and not to the MaskType property.
			get { return (DevExpress.Xpf.Editors.MaskType)GetValue<DevExpress.Xpf.Editors.MaskType>(TextEditSettings.MaskTypeProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskType")]
		[System.ComponentModel.Category("Format")]
		public System.Windows.Markup.MarkupExtension MaskType_Source {
			get { return GetSource_(TextEditSettings.MaskTypeProperty); }
			set { SetSource(TextEditSettings.MaskTypeProperty, value); }
		}
		#endregion
		#region MaskUseAsDisplayFormat
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskUseAsDisplayFormat")]
		[System.ComponentModel.Category("Format")]
		public bool MaskUseAsDisplayFormat {
			get { return (bool)GetValue<bool>(TextEditSettings.MaskUseAsDisplayFormatProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaskUseAsDisplayFormatProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaskUseAsDisplayFormat")]
		[System.ComponentModel.Category("Format")]
		public System.Windows.Markup.MarkupExtension MaskUseAsDisplayFormat_Source {
			get { return GetSource_(TextEditSettings.MaskUseAsDisplayFormatProperty); }
			set { SetSource(TextEditSettings.MaskUseAsDisplayFormatProperty, value); }
		}
		#endregion
		#region MaxLength
		/// <summary>
		/// The setter does no range check, so zero or a negative number reaches SetValue unchanged.
		/// Any limits come from the dependency property's metadata.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaxLength")]
		[System.ComponentModel.Category("Behavior")]
		public int MaxLength {
			get { return (int)GetValue<int>(TextEditSettings.MaxLengthProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.MaxLengthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "MaxLength")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension MaxLength_Source {
			get { return GetSource_(TextEditSettings.MaxLengthProperty); }
			set { SetSource(TextEditSettings.MaxLengthProperty, value); }
		}
		#endregion
		#region PrintTextWrapping
		/// <summary>
		/// This member has no Category attribute, unlike most of the class, so a property grid
		/// places it in its default group. ValidateOnEnterKeyPressed and ValidateOnTextInput are
		/// the same.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "PrintTextWrapping")]
		public System.Nullable<System.Windows.TextWrapping> PrintTextWrapping {
			// Nullable<TextWrapping> lets this style hold null as well as the TextWrapping
			// members. This differs from the plain TextWrapping property below, which cannot hold
			// null.
			get { return (System.Nullable<System.Windows.TextWrapping>)GetValue<System.Nullable<System.Windows.TextWrapping>>(TextEditSettings.PrintTextWrappingProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.PrintTextWrappingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "PrintTextWrapping")]
		public System.Windows.Markup.MarkupExtension PrintTextWrapping_Source {
			get { return GetSource_(TextEditSettings.PrintTextWrappingProperty); }
			set { SetSource(TextEditSettings.PrintTextWrappingProperty, value); }
		}
		#endregion
		#region SelectAllOnMouseUp
		[DXTypedStyleDescription(typeof(TextEditSettings), "SelectAllOnMouseUp")]
		[System.ComponentModel.Category("Behavior")]
		public bool SelectAllOnMouseUp {
			get { return (bool)GetValue<bool>(TextEditSettings.SelectAllOnMouseUpProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.SelectAllOnMouseUpProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "SelectAllOnMouseUp")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension SelectAllOnMouseUp_Source {
			get { return GetSource_(TextEditSettings.SelectAllOnMouseUpProperty); }
			set { SetSource(TextEditSettings.SelectAllOnMouseUpProperty, value); }
		}
		#endregion
		#region ShowTooltipForTrimmedText
		[DXTypedStyleDescription(typeof(TextEditSettings), "ShowTooltipForTrimmedText")]
		[System.ComponentModel.Category("Behavior")]
		public bool ShowTooltipForTrimmedText {
			get { return (bool)GetValue<bool>(TextEditSettings.ShowTooltipForTrimmedTextProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.ShowTooltipForTrimmedTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "ShowTooltipForTrimmedText")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension ShowTooltipForTrimmedText_Source {
			get { return GetSource_(TextEditSettings.ShowTooltipForTrimmedTextProperty); }
			set { SetSource(TextEditSettings.ShowTooltipForTrimmedTextProperty, value); }
		}
		#endregion
		#region TextDecorations
		[DXTypedStyleDescription(typeof(TextEditSettings), "TextDecorations")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.TextDecorationCollection TextDecorations {
			get { return (System.Windows.TextDecorationCollection)GetValue<System.Windows.TextDecorationCollection>(TextEditSettings.TextDecorationsProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.TextDecorationsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "TextDecorations")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension TextDecorations_Source {
			get { return GetSource_(TextEditSettings.TextDecorationsProperty); }
			set { SetSource(TextEditSettings.TextDecorationsProperty, value); }
		}
		#endregion
		#region TextTrimming
		[DXTypedStyleDescription(typeof(TextEditSettings), "TextTrimming")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.TextTrimming TextTrimming {
			get { return (System.Windows.TextTrimming)GetValue<System.Windows.TextTrimming>(TextEditSettings.TextTrimmingProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.TextTrimmingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "TextTrimming")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension TextTrimming_Source {
			get { return GetSource_(TextEditSettings.TextTrimmingProperty); }
			set { SetSource(TextEditSettings.TextTrimmingProperty, value); }
		}
		#endregion
		#region TextWrapping
		[DXTypedStyleDescription(typeof(TextEditSettings), "TextWrapping")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.TextWrapping TextWrapping {
			get { return (System.Windows.TextWrapping)GetValue<System.Windows.TextWrapping>(TextEditSettings.TextWrappingProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.TextWrappingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "TextWrapping")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension TextWrapping_Source {
			get { return GetSource_(TextEditSettings.TextWrappingProperty); }
			set { SetSource(TextEditSettings.TextWrappingProperty, value); }
		}
		#endregion
		#region TrimmedTextToolTipContentTemplate
		[DXTypedStyleDescription(typeof(TextEditSettings), "TrimmedTextToolTipContentTemplate")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.DataTemplate TrimmedTextToolTipContentTemplate {
			get { return (System.Windows.DataTemplate)GetValue<System.Windows.DataTemplate>(TextEditSettings.TrimmedTextToolTipContentTemplateProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.TrimmedTextToolTipContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "TrimmedTextToolTipContentTemplate")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension TrimmedTextToolTipContentTemplate_Source {
			get { return GetSource_(TextEditSettings.TrimmedTextToolTipContentTemplateProperty); }
			set { SetSource(TextEditSettings.TrimmedTextToolTipContentTemplateProperty, value); }
		}
		#endregion
		#region ValidateOnEnterKeyPressed
		/// <summary>
		/// Described by name only, with no Category attribute. Reading it goes through
		/// GetValue&lt;bool&gt; with the TextEditSettings owner type, like every other getter.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "ValidateOnEnterKeyPressed")]
		public bool ValidateOnEnterKeyPressed {
			get { return (bool)GetValue<bool>(TextEditSettings.ValidateOnEnterKeyPressedProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.ValidateOnEnterKeyPressedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TextEditSettings), "ValidateOnEnterKeyPressed")]
		public System.Windows.Markup.MarkupExtension ValidateOnEnterKeyPressed_Source {
			get { return GetSource_(TextEditSettings.ValidateOnEnterKeyPressedProperty); }
			set { SetSource(TextEditSettings.ValidateOnEnterKeyPressedProperty, value); }
		}
		#endregion
		#region ValidateOnTextInput
		/// <summary>
		/// Another bool setting with no Category attribute. Its value and its source both target
		/// ValidateOnTextInputProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "ValidateOnTextInput")]
		public bool ValidateOnTextInput {
			get { return (bool)GetValue<bool>(TextEditSettings.ValidateOnTextInputProperty, typeof(TextEditSettings)); }
			set { SetValue(TextEditSettings.ValidateOnTextInputProperty, value); }
		}
		/// <summary>
		/// Last pair in the class. Exposing another TextEditSettings property means adding one more
		/// region with a typed member and a _Source member, both using the same property field and
		/// the same description name.
		/// </summary>
		[DXTypedStyleDescription(typeof(TextEditSettings), "ValidateOnTextInput")]
		public System.Windows.Markup.MarkupExtension ValidateOnTextInput_Source {
			get { return GetSource_(TextEditSettings.ValidateOnTextInputProperty); }
			set { SetSource(TextEditSettings.ValidateOnTextInputProperty, value); }
		}
		#endregion
	}
}
