/*
 * Describes a style aimed at RangeBaseEdit that covers six of its dependency properties:
 * LargeStep, Maximum, Minimum, Orientation, SmallStep and Value. Each property has a typed member
 * routed through GetValue and SetValue, and a MarkupExtension _Source member routed through
 * GetSource_ and SetSource. Both members are keyed by the same field on RangeBaseEdit.
 * ProgressBarEditStyle derives from this class, so these pairs also appear on progress bar styles.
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
using System.Windows.Media.Effects;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Editors.ExpressionEditor;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.LayoutControl;
using DevExpress.Xpf.Editors.Flyout.Native;
using DevExpress.Xpf.Editors.Settings.Native;
namespace DevExpress.Xpf.Editors.TypedStyles {
	/// <summary>
	/// Inherits from BaseEditStyle, so the pairs here add to that base's members.
	/// </summary>
	public class RangeBaseEditStyle : BaseEditStyle { 
		/// <summary>
		/// Reports RangeBaseEdit, the same owner type every getter here passes to GetValue.
		/// ProgressBarEditStyle overrides it with ProgressBarEdit.
		/// </summary>
		protected override Type GetTargetType() { return typeof(RangeBaseEdit); }
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "LargeStep")]
		public double LargeStep {
			get { return GetValue<double>(RangeBaseEdit.LargeStepProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.LargeStepProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "LargeStep")]
		public MarkupExtension LargeStep_Source {
			// The LargeStep_Source member shares LargeStepProperty with LargeStep, so a new
			// property needs both members on one key.
			get { return GetSource_(RangeBaseEdit.LargeStepProperty); }
			set { SetSource(RangeBaseEdit.LargeStepProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Maximum")]
		public double Maximum {
			get { return GetValue<double>(RangeBaseEdit.MaximumProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.MaximumProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Maximum")]
		public MarkupExtension Maximum_Source {
			get { return GetSource_(RangeBaseEdit.MaximumProperty); }
			set { SetSource(RangeBaseEdit.MaximumProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Minimum")]
		public double Minimum {
			get { return GetValue<double>(RangeBaseEdit.MinimumProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.MinimumProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Minimum")]
		public MarkupExtension Minimum_Source {
			get { return GetSource_(RangeBaseEdit.MinimumProperty); }
			set { SetSource(RangeBaseEdit.MinimumProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Orientation")]
		public Orientation Orientation {
			// Orientation is the System.Windows.Controls enum, so its values are Horizontal or
			// Vertical.
			get { return GetValue<Orientation>(RangeBaseEdit.OrientationProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.OrientationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Orientation")]
		public MarkupExtension Orientation_Source {
			get { return GetSource_(RangeBaseEdit.OrientationProperty); }
			set { SetSource(RangeBaseEdit.OrientationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "SmallStep")]
		public double SmallStep {
			get { return GetValue<double>(RangeBaseEdit.SmallStepProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.SmallStepProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "SmallStep")]
		public MarkupExtension SmallStep_Source {
			get { return GetSource_(RangeBaseEdit.SmallStepProperty); }
			set { SetSource(RangeBaseEdit.SmallStepProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Value")]
		public double Value {
			// Value is a double like the range bounds and steps. These members only store it;
			// nothing here checks it against Minimum or Maximum.
			get { return GetValue<double>(RangeBaseEdit.ValueProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.ValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Value")]
		public MarkupExtension Value_Source {
			// Lets a markup extension such as a Binding supply Value in place of a fixed double.
			get { return GetSource_(RangeBaseEdit.ValueProperty); }
			set { SetSource(RangeBaseEdit.ValueProperty, value); }
		}
	}
}
