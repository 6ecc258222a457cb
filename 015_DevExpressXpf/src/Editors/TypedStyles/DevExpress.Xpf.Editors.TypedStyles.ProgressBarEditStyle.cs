/*
 * Describes a style aimed at ProgressBarEdit. It adds five ProgressBarEdit dependency properties
 * as value and _Source pairs on top of the range members inherited from RangeBaseEditStyle. Typed
 * members go through GetValue and SetValue, source members go through GetSource_ and SetSource,
 * and each pair shares one dependency property key. The inherited range getters pass
 * typeof(RangeBaseEdit) as owner, while the getters here pass typeof(ProgressBarEdit), so each
 * getter names the class that declares its property field.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Editors.Native;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.Editors.Data;
using DevExpress.Xpf.Editors.Data.Native;
using System.Windows.Controls;
using DevExpress.Xpf.Editors.Validation.Native;
using System.Windows.Markup;
using DevExpress.Xpf.Editors.Popups;
using DevExpress.Xpf.Editors.Validation;
using System.Windows.Media;
using System.Windows.Media.Effects;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Editors.ExpressionEditor;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.LayoutControl;
using DevExpress.Xpf.Editors.Flyout.Native;
using DevExpress.Xpf.Editors.Settings.Native;
namespace DevExpress.Xpf.Editors.TypedStyles {	
	public class ProgressBarEditStyle : RangeBaseEditStyle {
		/// <summary>
		/// Replaces the RangeBaseEdit target reported by the base style.
		/// </summary>
		protected override Type GetTargetType() { return typeof(ProgressBarEdit); }
		[DXTypedStyleDescription(typeof(ProgressBarEdit), "AdditionalForeground")]
		public SolidColorBrush AdditionalForeground {
			// Typed as SolidColorBrush, so a gradient or other Brush cannot be assigned through
			// this member. The _Source member below accepts a markup extension instead.
			get { return GetValue<SolidColorBrush>(ProgressBarEdit.AdditionalForegroundProperty, typeof(ProgressBarEdit)); }
			set { SetValue(ProgressBarEdit.AdditionalForegroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEdit), "AdditionalForeground")]
		public MarkupExtension AdditionalForeground_Source {
			get { return GetSource_(ProgressBarEdit.AdditionalForegroundProperty); }
			set { SetSource(ProgressBarEdit.AdditionalForegroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEdit), "Content")]
		public Object Content {
			// Typed as Object, so any content value compiles here. ContentTemplate below is the
			// matching template member.
			get { return GetValue<Object>(ProgressBarEdit.ContentProperty, typeof(ProgressBarEdit)); }
			set { SetValue(ProgressBarEdit.ContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEdit), "Content")]
		public MarkupExtension Content_Source {
			get { return GetSource_(ProgressBarEdit.ContentProperty); }
			set { SetSource(ProgressBarEdit.ContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEdit), "ContentDisplayMode")]
		public ContentDisplayMode ContentDisplayMode {
			get { return GetValue<ContentDisplayMode>(ProgressBarEdit.ContentDisplayModeProperty, typeof(ProgressBarEdit)); }
			set { SetValue(ProgressBarEdit.ContentDisplayModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEdit), "ContentDisplayMode")]
		public MarkupExtension ContentDisplayMode_Source {
			get { return GetSource_(ProgressBarEdit.ContentDisplayModeProperty); }
			set { SetSource(ProgressBarEdit.ContentDisplayModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEdit), "ContentTemplate")]
		public DataTemplate ContentTemplate {
			get { return GetValue<DataTemplate>(ProgressBarEdit.ContentTemplateProperty, typeof(ProgressBarEdit)); }
			set { SetValue(ProgressBarEdit.ContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEdit), "ContentTemplate")]
		public MarkupExtension ContentTemplate_Source {
			get { return GetSource_(ProgressBarEdit.ContentTemplateProperty); }
			set { SetSource(ProgressBarEdit.ContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEdit), "IsPercent")]
		public bool IsPercent {
			// IsPercent is a plain bool value, and its _Source twin below lets a markup extension
			// supply it instead.
			get { return GetValue<bool>(ProgressBarEdit.IsPercentProperty, typeof(ProgressBarEdit)); }
			set { SetValue(ProgressBarEdit.IsPercentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ProgressBarEdit), "IsPercent")]
		public MarkupExtension IsPercent_Source {
			get { return GetSource_(ProgressBarEdit.IsPercentProperty); }
			set { SetSource(ProgressBarEdit.IsPercentProperty, value); }
		}
	}
}
