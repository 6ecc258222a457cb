/*
 * Gives XAML authors strongly typed setters for AxisLabel dependency properties in two forms: a
 * style class whose target type is AxisLabel, and a trigger extension built on the chart text
 * element trigger base. Each property is a thin pass-through. The getter asks the base class for
 * the value stored under the matching AxisLabel dependency property, and the setter hands the
 * value to the base under that same key. The style class adds a MarkupExtension companion for each
 * property, so a binding or resource reference can be given instead of a literal; the trigger
 * class offers only the literal forms. Neither class keeps any state of its own.
 */
using System;
using DevExpress.Xpf.Charts;
using System.Windows;
using System.ComponentModel;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// GetTargetType reports AxisLabel, and every wrapper below is keyed by an AxisLabel dependency
	/// property, so the reported type and the keys must stay in agreement.
	/// </summary>
	public class AxisLabelStyle : ChartTextElementStyle {
		protected override Type GetTargetType() {
			return typeof(AxisLabel);
		}
		[DXTypedStyleDescription(typeof(AxisLabel), "Angle")]
		[Category("Presentation")]
		public Int32 Angle {
			// The getter passes typeof(AxisLabel) along with the key, while the setter passes only
			// the key. Angle is an Int32, so a fractional angle cannot be expressed through this
			// wrapper.
			get { return GetValue<Int32>(AxisLabel.AngleProperty, typeof(AxisLabel)); }
			set { SetValue(AxisLabel.AngleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisLabel), "Angle")]
		[Category("Presentation")]
		public MarkupExtension Angle_Source {
			// Angle_Source uses the same AngleProperty key as Angle, so both members describe one
			// setting: one as a literal value, the other as a markup extension such as a binding.
			get { return GetSource_(AxisLabel.AngleProperty); }
			set { SetSource(AxisLabel.AngleProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(AxisLabel), "BeginText")]
		[Browsable(false)]
		[Obsolete("The AxisLabel.BeginText property is obsolete now. Use the AxisLabel.TextPattern property instead.", false)]
		public string BeginText {
			// BeginText and EndText carry Obsolete with the error flag set to false, so using them
			// compiles with a warning only. EditorBrowsable Never and Browsable(false) keep them
			// out of IntelliSense and property grids, while XAML that already names them still
			// resolves.
			get { return GetValue<string>(AxisLabel.BeginTextProperty, typeof(AxisLabel)); }
			set { SetValue(AxisLabel.BeginTextProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(AxisLabel), "BeginText")]
		[Browsable(false)]
		[Obsolete("The AxisLabel.BeginText property is obsolete now. Use the AxisLabel.TextPattern property instead.", false)]
		public MarkupExtension BeginText_Source {
			get { return GetSource_(AxisLabel.BeginTextProperty); }
			set { SetSource(AxisLabel.BeginTextProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(AxisLabel), "EndText")]
		[Browsable(false)]
		[Obsolete("The AxisLabel.EndText property is obsolete now. Use the AxisLabel.TextPattern property instead.", false)]
		public string EndText {
			get { return GetValue<string>(AxisLabel.EndTextProperty, typeof(AxisLabel)); }
			set { SetValue(AxisLabel.EndTextProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(AxisLabel), "EndText")]
		[Browsable(false)]
		[Obsolete("The AxisLabel.EndText property is obsolete now. Use the AxisLabel.TextPattern property instead.", false)]
		public MarkupExtension EndText_Source {
			get { return GetSource_(AxisLabel.EndTextProperty); }
			set { SetSource(AxisLabel.EndTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisLabel), "Staggered")]
		[Category("Behavior")]
		public bool Staggered {
			get { return GetValue<bool>(AxisLabel.StaggeredProperty, typeof(AxisLabel)); }
			set { SetValue(AxisLabel.StaggeredProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisLabel), "Staggered")]
		[Category("Behavior")]
		public MarkupExtension Staggered_Source {
			get { return GetSource_(AxisLabel.StaggeredProperty); }
			set { SetSource(AxisLabel.StaggeredProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisLabel), "TextPattern")]
		[Category("Presentation")]
		public string TextPattern {
			get { return GetValue<string>(AxisLabel.TextPatternProperty, typeof(AxisLabel)); }
			set { SetValue(AxisLabel.TextPatternProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisLabel), "TextPattern")]
		[Category("Presentation")]
		public MarkupExtension TextPattern_Source {
			get { return GetSource_(AxisLabel.TextPatternProperty); }
			set { SetSource(AxisLabel.TextPatternProperty, value); }
		}
	}
}
namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// The trigger counterpart repeats all five AxisLabel wrappers with identical keys, but it has
	/// no _Source members and no GetTargetType override. Renaming or retyping an AxisLabel property
	/// therefore means editing both classes.
	/// </summary>
	public class AxisLabelTriggerExtension : ChartTextElementTriggerExtension {
		[DXTypedStyleDescription(typeof(AxisLabel), "Angle")]
		[Category("Presentation")]
		public Int32 Angle {
			get { return GetValue<Int32>(AxisLabel.AngleProperty, typeof(AxisLabel)); }
			set { SetValue(AxisLabel.AngleProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(AxisLabel), "BeginText")]
		[Browsable(false)]
		[Obsolete("The AxisLabel.BeginText property is obsolete now. Use the AxisLabel.TextPattern property instead.", false)]
		public string BeginText {
			get { return GetValue<string>(AxisLabel.BeginTextProperty, typeof(AxisLabel)); }
			set { SetValue(AxisLabel.BeginTextProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(AxisLabel), "EndText")]
		[Browsable(false)]
		[Obsolete("The AxisLabel.EndText property is obsolete now. Use the AxisLabel.TextPattern property instead.", false)]
		public string EndText {
			get { return GetValue<string>(AxisLabel.EndTextProperty, typeof(AxisLabel)); }
			set { SetValue(AxisLabel.EndTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisLabel), "Staggered")]
		[Category("Behavior")]
		public bool Staggered {
			get { return GetValue<bool>(AxisLabel.StaggeredProperty, typeof(AxisLabel)); }
			set { SetValue(AxisLabel.StaggeredProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisLabel), "TextPattern")]
		[Category("Presentation")]
		public string TextPattern {
			get { return GetValue<string>(AxisLabel.TextPatternProperty, typeof(AxisLabel)); }
			set { SetValue(AxisLabel.TextPatternProperty, value); }
		}
	}
}
