/*
 * Gives trigger markup typed members for six RangeBaseEdit dependency properties. Each getter
 * passes the property and typeof(RangeBaseEdit) to GetValue, and each setter forwards the value to
 * SetValue.
 */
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
namespace DevExpress.Xpf.Editors.TypedStyles{
	/// <summary>
	/// Extends BaseEditTriggerExtension and is the base of ProgressBarEditTriggerExtension, so
	/// these six members also appear on progress bar triggers. Like the other trigger extensions,
	/// it has no _Source members.
	/// </summary>
	public class RangeBaseEditTriggerExtension : BaseEditTriggerExtension {
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "LargeStep")]
		public double LargeStep {
			// LargeStep, Maximum, Minimum, SmallStep and Value are all doubles keyed to
			// RangeBaseEdit, not to RangeBaseEditSettings as in the settings trigger extension.
			get { return GetValue<double>(RangeBaseEdit.LargeStepProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.LargeStepProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Maximum")]
		public double Maximum {
			get { return GetValue<double>(RangeBaseEdit.MaximumProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.MaximumProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Minimum")]
		public double Minimum {
			get { return GetValue<double>(RangeBaseEdit.MinimumProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.MinimumProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Orientation")]
		public Orientation Orientation {
			// Orientation is the Controls enum, forwarded unchanged.
			get { return GetValue<Orientation>(RangeBaseEdit.OrientationProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.OrientationProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "SmallStep")]
		public double SmallStep {
			get { return GetValue<double>(RangeBaseEdit.SmallStepProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.SmallStepProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RangeBaseEdit), "Value")]
		public double Value {
			// Stores Value as given; nothing here clamps it to Minimum and Maximum.
			get { return GetValue<double>(RangeBaseEdit.ValueProperty, typeof(RangeBaseEdit)); }
			set { SetValue(RangeBaseEdit.ValueProperty, value); }
		}
	}
}
