/*
 * Maps three ProgressBarEditSettings dependency properties onto typed members of a style class and
 * of a trigger extension, both extending their range-base edit settings counterparts. Each style
 * getter reads through GetValue with ProgressBarEditSettings as the owner type, and each setter
 * writes through SetValue keyed by the settings' static property field. Each style member has a
 * _Source twin that stores a MarkupExtension for the same key instead of a value. The trigger
 * extension repeats the plain members without the twins. The System.ComponentModel Category
 * attributes group the members as Behavior or Appearance for designers that read them.
 */
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows.Markup;
using System.Windows;

namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	public class ProgressBarEditSettingsStyle : RangeBaseEditSettingsStyle {
		/// <summary>
		/// Narrows the inherited range-base target type to ProgressBarEditSettings, the owner type
		/// that every getter below passes to GetValue.
		/// </summary>
		protected override Type GetTargetType() { return typeof(ProgressBarEditSettings); }
		[DXTypedStyleDescription(typeof(ProgressBarEditSettings), "ContentDisplayMode")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Xpf.Editors.ContentDisplayMode ContentDisplayMode {
			get { return GetValue<DevExpress.Xpf.Editors.ContentDisplayMode>(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentDisplayModeProperty, typeof(ProgressBarEditSettings)); }
			set { SetValue(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentDisplayModeProperty, value); }
		}
		/// <summary>
		/// Uses the same ContentDisplayModeProperty key as the plain member, so a markup extension
		/// can supply the display mode in place of a literal enum value.
		/// </summary>
		[DXTypedStyleDescription(typeof(ProgressBarEditSettings), "ContentDisplayMode")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension ContentDisplayMode_Source {
			get { return GetSource_(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentDisplayModeProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentDisplayModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEditSettings), "ContentTemplate")]
		[System.ComponentModel.Category("Appearance ")]
		public DataTemplate ContentTemplate {
			get { return GetValue<DataTemplate>(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentTemplateProperty, typeof(ProgressBarEditSettings)); }
			set { SetValue(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentTemplateProperty, value); }
		}
		/// <summary>
		/// Stores a MarkupExtension under ContentTemplateProperty through SetSource, as the
		/// alternative to assigning a DataTemplate object directly.
		/// </summary>
		[DXTypedStyleDescription(typeof(ProgressBarEditSettings), "ContentTemplate")]
		[System.ComponentModel.Category("Appearance ")]
		public MarkupExtension ContentTemplate_Source {
			get { return GetSource_(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentTemplateProperty, value); }
		}
		/// <summary>
		/// Read with System.Boolean as the type argument, so the getter yields a plain bool and
		/// never a nullable one.
		/// </summary>
		[DXTypedStyleDescription(typeof(ProgressBarEditSettings), "IsPercent")]
		[System.ComponentModel.Category("Behavior")]
		public bool IsPercent {
			get { return GetValue<System.Boolean>(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.IsPercentProperty, typeof(ProgressBarEditSettings)); }
			set { SetValue(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.IsPercentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEditSettings), "IsPercent")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension IsPercent_Source {
			get { return GetSource_(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.IsPercentProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.IsPercentProperty, value); }
		}
	}
	/// <summary>
	/// Carries the same three properties as the style class, with identical keys and owner type,
	/// but only as plain values.
	/// </summary>
	public class ProgressBarEditSettingsTriggerExtension : RangeBaseEditSettingsTriggerExtension {
		[DXTypedStyleDescription(typeof(ProgressBarEditSettings), "ContentDisplayMode")]
		[System.ComponentModel.Category("Behavior")]
		public DevExpress.Xpf.Editors.ContentDisplayMode ContentDisplayMode {
			get { return GetValue<DevExpress.Xpf.Editors.ContentDisplayMode>(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentDisplayModeProperty, typeof(ProgressBarEditSettings)); }
			set { SetValue(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentDisplayModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEditSettings), "ContentTemplate")]
		[System.ComponentModel.Category("Appearance ")]
		public DataTemplate ContentTemplate {
			get { return GetValue<DataTemplate>(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentTemplateProperty, typeof(ProgressBarEditSettings)); }
			set { SetValue(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.ContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEditSettings), "IsPercent")]
		[System.ComponentModel.Category("Behavior")]
		public bool IsPercent {
			get { return GetValue<System.Boolean>(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.IsPercentProperty, typeof(ProgressBarEditSettings)); }
			set { SetValue(DevExpress.Xpf.Editors.Settings.ProgressBarEditSettings.IsPercentProperty, value); }
		}
	}
}
