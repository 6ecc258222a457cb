/*
 * Adds the ToggleSwitchEditSettings properties to the BaseEditSettings style by deriving from
 * BaseEditSettingsStyle, so one style object carries both the inherited base members and the
 * toggle-specific ones. Each typed member passes its ToggleSwitchEditSettings dependency property
 * and owner type to the inherited GetValue<T>/SetValue. Each _Source twin stores a MarkupExtension
 * for the same key through SetSource/GetSource_. GetTargetType narrows the reported target to
 * ToggleSwitchEditSettings.
 */
using System;
using System.Windows;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.Core.Serialization;
using DevExpress.Xpf.Editors.Settings;
using System.Windows.Controls;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Editors.Settings.TypedStyles;
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	/// <summary>
	/// Inherits every BaseEditSettings pair from BaseEditSettingsStyle. The members declared here
	/// use ToggleSwitchEditSettings keys and pass ToggleSwitchEditSettings as the owner type.
	/// </summary>
	public class ToggleSwitchEditSettingsStyle : BaseEditSettingsStyle{
		/// <summary>
		/// Overrides the BaseEditSettings target type returned by BaseEditSettingsStyle, so this
		/// style reports ToggleSwitchEditSettings.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(ToggleSwitchEditSettings); }
		/// <summary>
		/// A plain bool flag. Its _Source twin below lets it be supplied by a markup extension
		/// instead of a literal.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "IsThreeState")]
		public bool IsThreeState { get{ return GetValue<bool>(ToggleSwitchEditSettings.IsThreeStateProperty, typeof(ToggleSwitchEditSettings)); } set{ SetValue(ToggleSwitchEditSettings.IsThreeStateProperty, value); } } 
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "IsThreeState")]
		public System.Windows.Markup.MarkupExtension IsThreeState_Source { get{ return GetSource_(ToggleSwitchEditSettings.IsThreeStateProperty); } set{ SetSource(ToggleSwitchEditSettings.IsThreeStateProperty, value); } }
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "EnableAnimation")]
		public bool EnableAnimation { get{ return GetValue<bool>(ToggleSwitchEditSettings.EnableAnimationProperty, typeof(ToggleSwitchEditSettings)); } set{ SetValue(ToggleSwitchEditSettings.EnableAnimationProperty, value); } } 
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "EnableAnimation")]
		public System.Windows.Markup.MarkupExtension EnableAnimation_Source { get{ return GetSource_(ToggleSwitchEditSettings.EnableAnimationProperty); } set{ SetSource(ToggleSwitchEditSettings.EnableAnimationProperty, value); } }
		/// <summary>
		/// Takes a ToggleSwitchContentPlacement enum value. As elsewhere, the wrapper does no
		/// checking and passes the value on to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "ContentPlacement")]
		public ToggleSwitchContentPlacement ContentPlacement { get{ return GetValue<ToggleSwitchContentPlacement>(ToggleSwitchEditSettings.ContentPlacementProperty, typeof(ToggleSwitchEditSettings)); } set{ SetValue(ToggleSwitchEditSettings.ContentPlacementProperty, value); } } 
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "ContentPlacement")]
		public System.Windows.Markup.MarkupExtension ContentPlacement_Source { get{ return GetSource_(ToggleSwitchEditSettings.ContentPlacementProperty); } set{ SetSource(ToggleSwitchEditSettings.ContentPlacementProperty, value); } }
		/// <summary>
		/// Takes the WPF ClickMode enum from System.Windows.Controls, which is why this file
		/// imports that namespace.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "ClickMode")]
		public ClickMode ClickMode { get{ return GetValue<ClickMode>(ToggleSwitchEditSettings.ClickModeProperty, typeof(ToggleSwitchEditSettings)); } set{ SetValue(ToggleSwitchEditSettings.ClickModeProperty, value); } } 
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "ClickMode")]
		public System.Windows.Markup.MarkupExtension ClickMode_Source { get{ return GetSource_(ToggleSwitchEditSettings.ClickModeProperty); } set{ SetSource(ToggleSwitchEditSettings.ClickModeProperty, value); } }
		/// <summary>
		/// Typed object, so the wrapper accepts any value, including null. The template member that
		/// follows is a separate key, so content and template are set independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "UncheckedStateContent")]
		public object UncheckedStateContent { get{ return GetValue<object>(ToggleSwitchEditSettings.UncheckedStateContentProperty, typeof(ToggleSwitchEditSettings)); } set{ SetValue(ToggleSwitchEditSettings.UncheckedStateContentProperty, value); } } 
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "UncheckedStateContent")]
		public System.Windows.Markup.MarkupExtension UncheckedStateContent_Source { get{ return GetSource_(ToggleSwitchEditSettings.UncheckedStateContentProperty); } set{ SetSource(ToggleSwitchEditSettings.UncheckedStateContentProperty, value); } }
		/// <summary>
		/// A DataTemplate stored under its own key. It is set separately from the unchecked content
		/// above.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "UncheckedStateContentTemplate")]
		public DataTemplate UncheckedStateContentTemplate { get{ return GetValue<DataTemplate>(ToggleSwitchEditSettings.UncheckedStateContentTemplateProperty, typeof(ToggleSwitchEditSettings)); } set{ SetValue(ToggleSwitchEditSettings.UncheckedStateContentTemplateProperty, value); } } 
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "UncheckedStateContentTemplate")]
		public System.Windows.Markup.MarkupExtension UncheckedStateContentTemplate_Source { get{ return GetSource_(ToggleSwitchEditSettings.UncheckedStateContentTemplateProperty); } set{ SetSource(ToggleSwitchEditSettings.UncheckedStateContentTemplateProperty, value); } }
		/// <summary>
		/// Mirrors UncheckedStateContent for the checked state, with its own key, owner type and
		/// _Source twin.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "CheckedStateContent")]
		public object CheckedStateContent { get{ return GetValue<object>(ToggleSwitchEditSettings.CheckedStateContentProperty, typeof(ToggleSwitchEditSettings)); } set{ SetValue(ToggleSwitchEditSettings.CheckedStateContentProperty, value); } } 
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "CheckedStateContent")]
		public System.Windows.Markup.MarkupExtension CheckedStateContent_Source { get{ return GetSource_(ToggleSwitchEditSettings.CheckedStateContentProperty); } set{ SetSource(ToggleSwitchEditSettings.CheckedStateContentProperty, value); } }
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "CheckedStateContentTemplate")]
		public DataTemplate CheckedStateContentTemplate { get{ return GetValue<DataTemplate>(ToggleSwitchEditSettings.CheckedStateContentTemplateProperty, typeof(ToggleSwitchEditSettings)); } set{ SetValue(ToggleSwitchEditSettings.CheckedStateContentTemplateProperty, value); } } 
		/// <summary>
		/// This is the last pair. Each toggle-specific key has both a typed member and a _Source
		/// member, matching the pattern of the base style.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToggleSwitchEditSettings), "CheckedStateContentTemplate")]
		public System.Windows.Markup.MarkupExtension CheckedStateContentTemplate_Source { get{ return GetSource_(ToggleSwitchEditSettings.CheckedStateContentTemplateProperty); } set{ SetSource(ToggleSwitchEditSettings.CheckedStateContentTemplateProperty, value); } }
	}
}
