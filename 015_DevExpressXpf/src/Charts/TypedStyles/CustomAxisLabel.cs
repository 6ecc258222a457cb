/*
 * Wraps four CustomAxisLabel dependency properties (Content, GridLineVisible, Value and Visible)
 * as typed members of a style whose target type is CustomAxisLabel, and of a trigger extension.
 * Each getter asks the base class for the value under the matching key and owner type, and each
 * setter stores the value under that key. The style class adds one _Source member per property,
 * accepting a MarkupExtension for the same key; the trigger class keeps only the literal forms.
 * The style derives from the non-visual element style base rather than a text element base.
 */
using System;
using DevExpress.Xpf.Charts;
using System.Windows;
using System.ComponentModel;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class CustomAxisLabelStyle : ChartNonVisualElementStyle {
		protected override Type GetTargetType() {
			return typeof(CustomAxisLabel);
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "Content")]
		[Category("Common")]
		public object Content {
			// Content and Value are typed object, so the wrappers do no conversion or type check
			// of their own. Whatever is assigned reaches SetValue as given.
			get { return GetValue<object>(CustomAxisLabel.ContentProperty, typeof(CustomAxisLabel)); }
			set { SetValue(CustomAxisLabel.ContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "Content")]
		[Category("Common")]
		public MarkupExtension Content_Source {
			// Content_Source and Content both use ContentProperty, so they are two ways to supply
			// a single setting.
			get { return GetSource_(CustomAxisLabel.ContentProperty); }
			set { SetSource(CustomAxisLabel.ContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "GridLineVisible")]
		[Category("Behavior")]
		public bool GridLineVisible {
			get { return GetValue<bool>(CustomAxisLabel.GridLineVisibleProperty, typeof(CustomAxisLabel)); }
			set { SetValue(CustomAxisLabel.GridLineVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "GridLineVisible")]
		[Category("Behavior")]
		public MarkupExtension GridLineVisible_Source {
			get { return GetSource_(CustomAxisLabel.GridLineVisibleProperty); }
			set { SetSource(CustomAxisLabel.GridLineVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "Value")]
		[Category("Behavior")]
		public object Value {
			get { return GetValue<object>(CustomAxisLabel.ValueProperty, typeof(CustomAxisLabel)); }
			set { SetValue(CustomAxisLabel.ValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "Value")]
		[Category("Behavior")]
		public MarkupExtension Value_Source {
			get { return GetSource_(CustomAxisLabel.ValueProperty); }
			set { SetSource(CustomAxisLabel.ValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "Visible")]
		[Category("Behavior")]
		public bool Visible {
			// Visible and GridLineVisible are separate keys. Setting Visible here does not touch
			// the GridLineVisible entry, and setting GridLineVisible does not touch Visible.
			get { return GetValue<bool>(CustomAxisLabel.VisibleProperty, typeof(CustomAxisLabel)); }
			set { SetValue(CustomAxisLabel.VisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "Visible")]
		[Category("Behavior")]
		public MarkupExtension Visible_Source {
			get { return GetSource_(CustomAxisLabel.VisibleProperty); }
			set { SetSource(CustomAxisLabel.VisibleProperty, value); }
		}
	}
}
namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Each trigger member uses the same key and owner type as its style counterpart, so renaming
	/// or retyping a CustomAxisLabel property means editing both classes.
	/// </summary>
	public class CustomAxisLabelTriggerExtension : ChartNonVisualElementTriggerExtension {
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "Content")]
		[Category("Common")]
		public object Content {
			get { return GetValue<object>(CustomAxisLabel.ContentProperty, typeof(CustomAxisLabel)); }
			set { SetValue(CustomAxisLabel.ContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "GridLineVisible")]
		[Category("Behavior")]
		public bool GridLineVisible {
			get { return GetValue<bool>(CustomAxisLabel.GridLineVisibleProperty, typeof(CustomAxisLabel)); }
			set { SetValue(CustomAxisLabel.GridLineVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "Value")]
		[Category("Behavior")]
		public object Value {
			get { return GetValue<object>(CustomAxisLabel.ValueProperty, typeof(CustomAxisLabel)); }
			set { SetValue(CustomAxisLabel.ValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomAxisLabel), "Visible")]
		[Category("Behavior")]
		public bool Visible {
			get { return GetValue<bool>(CustomAxisLabel.VisibleProperty, typeof(CustomAxisLabel)); }
			set { SetValue(CustomAxisLabel.VisibleProperty, value); }
		}
	}
}
