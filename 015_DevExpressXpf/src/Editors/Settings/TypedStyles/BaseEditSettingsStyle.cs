/*
 * Exposes the dependency properties of BaseEditSettings as typed CLR properties in two forms:
 * BaseEditSettingsTriggerExtension for trigger markup and BaseEditSettingsStyle for styles. Each
 * getter passes the matching BaseEditSettings dependency property and its owner type to the
 * inherited GetValue<T>, and each setter hands the value to the inherited SetValue. Neither class
 * declares fields, so all state sits in the base classes under those property keys.
 * BaseEditSettingsStyle also gives every property a _Source twin that stores a MarkupExtension
 * through SetSource in place of a literal value, and it reports its target type through
 * GetTargetType.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.Core.Serialization;
using DevExpress.Xpf.Editors.Settings;
using System.Windows.Data;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Editors.Settings.TypedStyles;
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	/// <summary>
	/// Trigger-side view of BaseEditSettings with fifteen pass-through properties, each keyed by a
	/// BaseEditSettings dependency property. Unlike BaseEditSettingsStyle, it has no _Source
	/// members and no GetTargetType override, so only literal values can be set through it.
	/// </summary>
	public class BaseEditSettingsTriggerExtension : DevExpress.Xpf.Core.TypedStyles.DXFrameworkContentElementTriggerExtension{
		/// <summary>
		/// Browsable(false) keeps this member out of designer property grids, and
		/// EditorBrowsable(Never) hides it from code completion. It still reads and writes its own
		/// dependency property like every other member. It is the one property here with no
		/// counterpart in BaseEditSettingsStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "ShouldDisableExcessiveUpdatesInInplaceInactiveMode"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never)]
		public bool ShouldDisableExcessiveUpdatesInInplaceInactiveMode { get{ return GetValue<bool>(BaseEditSettings.ShouldDisableExcessiveUpdatesInInplaceInactiveModeProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.ShouldDisableExcessiveUpdatesInInplaceInactiveModeProperty, value); } } 
		/// <summary>
		/// The Category attribute only groups the member in a property grid. The owner type given
		/// to GetValue is the same BaseEditSettings type named in DXTypedStyleDescription, and the
		/// two should stay in step if the key changes.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "DisplayFormat"), System.ComponentModel.Category("Format")]
		public string DisplayFormat { get{ return GetValue<string>(BaseEditSettings.DisplayFormatProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.DisplayFormatProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "DisplayTextConverter"), System.ComponentModel.Category("Format")]
		public IValueConverter DisplayTextConverter { get{ return GetValue<IValueConverter>(BaseEditSettings.DisplayTextConverterProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.DisplayTextConverterProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "AllowNullInput"), System.ComponentModel.Category("Behavior")]
		public bool AllowNullInput { get{ return GetValue<bool>(BaseEditSettings.AllowNullInputProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.AllowNullInputProperty, value); } } 
		/// <summary>
		/// The type is EditSettingsHorizontalAlignment, not the WPF HorizontalAlignment used by
		/// VerticalContentAlignment's counterpart, so values from ordinary WPF alignment settings
		/// do not drop in here directly.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "HorizontalContentAlignment"), System.ComponentModel.Category("Layout")]
		public EditSettingsHorizontalAlignment HorizontalContentAlignment { get{ return GetValue<EditSettingsHorizontalAlignment>(BaseEditSettings.HorizontalContentAlignmentProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.HorizontalContentAlignmentProperty, value); } } 
		/// <summary>
		/// Holds a BaseEditStyleSettings object as the value of StyleSettingsProperty. The wrapper
		/// passes the reference straight to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "StyleSettings"), System.ComponentModel.Category("Behavior")]
		public BaseEditStyleSettings StyleSettings { get{ return GetValue<BaseEditStyleSettings>(BaseEditSettings.StyleSettingsProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.StyleSettingsProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "ShowNullText")]
		public bool ShowNullText { get{ return GetValue<bool>(BaseEditSettings.ShowNullTextProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.ShowNullTextProperty, value); } } 
		/// <summary>
		/// Typed object, so the wrapper accepts any value, including null, and leaves typing to
		/// NullValueProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "NullValue")]
		public object NullValue { get{ return GetValue<object>(BaseEditSettings.NullValueProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.NullValueProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "NullText")]
		public string NullText { get{ return GetValue<string>(BaseEditSettings.NullTextProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.NullTextProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "ShowNullTextForEmptyValue")]
		public bool ShowNullTextForEmptyValue { get{ return GetValue<bool>(BaseEditSettings.ShowNullTextForEmptyValueProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.ShowNullTextForEmptyValueProperty, value); } } 
		/// <summary>
		/// bool? rather than bool, so null can be set as a third value distinct from true and
		/// false.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "DisableExcessiveUpdatesInInplaceInactiveMode")]
		public bool? DisableExcessiveUpdatesInInplaceInactiveMode { get{ return GetValue<bool?>(BaseEditSettings.DisableExcessiveUpdatesInInplaceInactiveModeProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.DisableExcessiveUpdatesInInplaceInactiveModeProperty, value); } } 
		/// <summary>
		/// Stores a DataTemplate reference under ValidationErrorTemplateProperty. A null value is
		/// passed to SetValue like any other.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "ValidationErrorTemplate")]
		public DataTemplate ValidationErrorTemplate { get{ return GetValue<DataTemplate>(BaseEditSettings.ValidationErrorTemplateProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.ValidationErrorTemplateProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "VerticalContentAlignment"), System.ComponentModel.Category("Layout")]
		public VerticalAlignment VerticalContentAlignment { get{ return GetValue<VerticalAlignment>(BaseEditSettings.VerticalContentAlignmentProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.VerticalContentAlignmentProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "FlowDirection")]
		public FlowDirection FlowDirection { get{ return GetValue<FlowDirection>(BaseEditSettings.FlowDirectionProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.FlowDirectionProperty, value); } } 
		/// <summary>
		/// A double with no range check in the wrapper. Any limits on MaxWidth are left to
		/// MaxWidthProperty itself.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "MaxWidth"), System.ComponentModel.Category("Layout")]
		public double MaxWidth { get{ return GetValue<double>(BaseEditSettings.MaxWidthProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.MaxWidthProperty, value); } } 
	}
	/// <summary>
	/// Style counterpart targeting BaseEditSettings. Each property comes as a pair: a typed member
	/// that goes through GetValue/SetValue, and a _Source member of type MarkupExtension that goes
	/// through GetSource_/SetSource. Both members of a pair use the same dependency property key. A
	/// new property needs both members, with the same key and description in each.
	/// </summary>
	public class BaseEditSettingsStyle : DevExpress.Xpf.Core.TypedStyles.DXFrameworkContentElementStyle{
		/// <summary>
		/// Returns BaseEditSettings as the target type. Derived styles override this to return
		/// their own settings type, as ToggleSwitchEditSettingsStyle does.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(BaseEditSettings); }
		[DXTypedStyleDescription(typeof(BaseEditSettings), "DisplayFormat"), System.ComponentModel.Category("Format")]
		public string DisplayFormat { get{ return GetValue<string>(BaseEditSettings.DisplayFormatProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.DisplayFormatProperty, value); } } 
		/// <summary>
		/// The _Source member accepts a MarkupExtension, such as a Binding written in XAML, in
		/// place of a literal string. Writing goes through SetSource and reading through
		/// GetSource_, so DisplayFormat and DisplayFormat_Source are two entry points to the one
		/// DisplayFormatProperty key.
		/// </summary>
		[System.ComponentModel.Category("Format"), DXTypedStyleDescription(typeof(BaseEditSettings), "DisplayFormat")]
		public System.Windows.Markup.MarkupExtension DisplayFormat_Source { get{ return GetSource_(BaseEditSettings.DisplayFormatProperty); } set{ SetSource(BaseEditSettings.DisplayFormatProperty, value); } }
		/// <summary>
		/// The typed member is an IValueConverter instance. The _Source twin below lets the
		/// converter come from a markup extension instead.
		/// </summary>
		[System.ComponentModel.Category("Format"), DXTypedStyleDescription(typeof(BaseEditSettings), "DisplayTextConverter")]
		public IValueConverter DisplayTextConverter { get{ return GetValue<IValueConverter>(BaseEditSettings.DisplayTextConverterProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.DisplayTextConverterProperty, value); } } 
		[System.ComponentModel.Category("Format"), DXTypedStyleDescription(typeof(BaseEditSettings), "DisplayTextConverter")]
		public System.Windows.Markup.MarkupExtension DisplayTextConverter_Source { get{ return GetSource_(BaseEditSettings.DisplayTextConverterProperty); } set{ SetSource(BaseEditSettings.DisplayTextConverterProperty, value); } }
		/// <summary>
		/// A plain bool. Through this wrapper the value can only be true or false, unlike the
		/// nullable DisableExcessiveUpdatesInInplaceInactiveMode further down.
		/// </summary>
		[System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(BaseEditSettings), "AllowNullInput")]
		public bool AllowNullInput { get{ return GetValue<bool>(BaseEditSettings.AllowNullInputProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.AllowNullInputProperty, value); } } 
		[System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(BaseEditSettings), "AllowNullInput")]
		public System.Windows.Markup.MarkupExtension AllowNullInput_Source { get{ return GetSource_(BaseEditSettings.AllowNullInputProperty); } set{ SetSource(BaseEditSettings.AllowNullInputProperty, value); } }
		[System.ComponentModel.Category("Layout"), DXTypedStyleDescription(typeof(BaseEditSettings), "HorizontalContentAlignment")]
		public EditSettingsHorizontalAlignment HorizontalContentAlignment { get{ return GetValue<EditSettingsHorizontalAlignment>(BaseEditSettings.HorizontalContentAlignmentProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.HorizontalContentAlignmentProperty, value); } } 
		[System.ComponentModel.Category("Layout"), DXTypedStyleDescription(typeof(BaseEditSettings), "HorizontalContentAlignment")]
		public System.Windows.Markup.MarkupExtension HorizontalContentAlignment_Source { get{ return GetSource_(BaseEditSettings.HorizontalContentAlignmentProperty); } set{ SetSource(BaseEditSettings.HorizontalContentAlignmentProperty, value); } }
		/// <summary>
		/// The typed member takes a BaseEditStyleSettings object. The _Source twin below lets it
		/// come from a markup extension instead.
		/// </summary>
		[System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(BaseEditSettings), "StyleSettings")]
		public BaseEditStyleSettings StyleSettings { get{ return GetValue<BaseEditStyleSettings>(BaseEditSettings.StyleSettingsProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.StyleSettingsProperty, value); } } 
		[System.ComponentModel.Category("Behavior"), DXTypedStyleDescription(typeof(BaseEditSettings), "StyleSettings")]
		public System.Windows.Markup.MarkupExtension StyleSettings_Source { get{ return GetSource_(BaseEditSettings.StyleSettingsProperty); } set{ SetSource(BaseEditSettings.StyleSettingsProperty, value); } }
		[DXTypedStyleDescription(typeof(BaseEditSettings), "ShowNullText")]
		public bool ShowNullText { get{ return GetValue<bool>(BaseEditSettings.ShowNullTextProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.ShowNullTextProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "ShowNullText")]
		public System.Windows.Markup.MarkupExtension ShowNullText_Source { get{ return GetSource_(BaseEditSettings.ShowNullTextProperty); } set{ SetSource(BaseEditSettings.ShowNullTextProperty, value); } }
		/// <summary>
		/// Typed object, so the wrapper accepts any value, including null. Its _Source twin still
		/// takes a MarkupExtension like every other pair.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "NullValue")]
		public object NullValue { get{ return GetValue<object>(BaseEditSettings.NullValueProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.NullValueProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "NullValue")]
		public System.Windows.Markup.MarkupExtension NullValue_Source { get{ return GetSource_(BaseEditSettings.NullValueProperty); } set{ SetSource(BaseEditSettings.NullValueProperty, value); } }
		[DXTypedStyleDescription(typeof(BaseEditSettings), "NullText")]
		public string NullText { get{ return GetValue<string>(BaseEditSettings.NullTextProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.NullTextProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "NullText")]
		public System.Windows.Markup.MarkupExtension NullText_Source { get{ return GetSource_(BaseEditSettings.NullTextProperty); } set{ SetSource(BaseEditSettings.NullTextProperty, value); } }
		[DXTypedStyleDescription(typeof(BaseEditSettings), "ShowNullTextForEmptyValue")]
		public bool ShowNullTextForEmptyValue { get{ return GetValue<bool>(BaseEditSettings.ShowNullTextForEmptyValueProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.ShowNullTextForEmptyValueProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "ShowNullTextForEmptyValue")]
		public System.Windows.Markup.MarkupExtension ShowNullTextForEmptyValue_Source { get{ return GetSource_(BaseEditSettings.ShowNullTextForEmptyValueProperty); } set{ SetSource(BaseEditSettings.ShowNullTextForEmptyValueProperty, value); } }
		/// <summary>
		/// Written as System.Nullable&lt;bool&gt;, which is the same type as the bool? used by the
		/// trigger extension, so null is a settable third value here too.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "DisableExcessiveUpdatesInInplaceInactiveMode")]
		public System.Nullable<bool> DisableExcessiveUpdatesInInplaceInactiveMode { get{ return GetValue<System.Nullable<bool>>(BaseEditSettings.DisableExcessiveUpdatesInInplaceInactiveModeProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.DisableExcessiveUpdatesInInplaceInactiveModeProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "DisableExcessiveUpdatesInInplaceInactiveMode")]
		public System.Windows.Markup.MarkupExtension DisableExcessiveUpdatesInInplaceInactiveMode_Source { get{ return GetSource_(BaseEditSettings.DisableExcessiveUpdatesInInplaceInactiveModeProperty); } set{ SetSource(BaseEditSettings.DisableExcessiveUpdatesInInplaceInactiveModeProperty, value); } }
		/// <summary>
		/// The typed member takes a DataTemplate instance. The _Source twin below lets the template
		/// come from a markup extension.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "ValidationErrorTemplate")]
		public DataTemplate ValidationErrorTemplate { get{ return GetValue<DataTemplate>(BaseEditSettings.ValidationErrorTemplateProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.ValidationErrorTemplateProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "ValidationErrorTemplate")]
		public System.Windows.Markup.MarkupExtension ValidationErrorTemplate_Source { get{ return GetSource_(BaseEditSettings.ValidationErrorTemplateProperty); } set{ SetSource(BaseEditSettings.ValidationErrorTemplateProperty, value); } }
		/// <summary>
		/// Uses the WPF VerticalAlignment enum, while horizontal alignment above uses
		/// EditSettingsHorizontalAlignment.
		/// </summary>
		[System.ComponentModel.Category("Layout"), DXTypedStyleDescription(typeof(BaseEditSettings), "VerticalContentAlignment")]
		public VerticalAlignment VerticalContentAlignment { get{ return GetValue<VerticalAlignment>(BaseEditSettings.VerticalContentAlignmentProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.VerticalContentAlignmentProperty, value); } } 
		[System.ComponentModel.Category("Layout"), DXTypedStyleDescription(typeof(BaseEditSettings), "VerticalContentAlignment")]
		public System.Windows.Markup.MarkupExtension VerticalContentAlignment_Source { get{ return GetSource_(BaseEditSettings.VerticalContentAlignmentProperty); } set{ SetSource(BaseEditSettings.VerticalContentAlignmentProperty, value); } }
		/// <summary>
		/// Uses the WPF FlowDirection enum, keyed by BaseEditSettings.FlowDirectionProperty rather
		/// than the framework's own FlowDirection property.
		/// </summary>
		[DXTypedStyleDescription(typeof(BaseEditSettings), "FlowDirection")]
		public FlowDirection FlowDirection { get{ return GetValue<FlowDirection>(BaseEditSettings.FlowDirectionProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.FlowDirectionProperty, value); } } 
		[DXTypedStyleDescription(typeof(BaseEditSettings), "FlowDirection")]
		public System.Windows.Markup.MarkupExtension FlowDirection_Source { get{ return GetSource_(BaseEditSettings.FlowDirectionProperty); } set{ SetSource(BaseEditSettings.FlowDirectionProperty, value); } }
		/// <summary>
		/// A double with no range check in the wrapper.
		/// </summary>
		[System.ComponentModel.Category("Layout"), DXTypedStyleDescription(typeof(BaseEditSettings), "MaxWidth")]
		public double MaxWidth { get{ return GetValue<double>(BaseEditSettings.MaxWidthProperty, typeof(BaseEditSettings)); } set{ SetValue(BaseEditSettings.MaxWidthProperty, value); } } 
		/// <summary>
		/// This is the last pair in the class. Any further BaseEditSettings property added to the
		/// style follows the same value-member-plus-_Source pattern.
		/// </summary>
		[System.ComponentModel.Category("Layout"), DXTypedStyleDescription(typeof(BaseEditSettings), "MaxWidth")]
		public System.Windows.Markup.MarkupExtension MaxWidth_Source { get{ return GetSource_(BaseEditSettings.MaxWidthProperty); } set{ SetSource(BaseEditSettings.MaxWidthProperty, value); } }
	}
}
