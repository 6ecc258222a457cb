/*
 * Exposes five RangeBaseEditSettings dependency properties (LargeStep, Maximum, Minimum,
 * Orientation and SmallStep) on a trigger extension, each as a typed CLR property. Every accessor
 * only forwards: the getter passes the dependency property and its owner type to the inherited
 * GetValue, and the setter passes the property and the new value to SetValue. Unlike the style
 * class for the same settings, there are no _Source companions, so only literal values can be
 * given here.
 */
using System.Windows;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.LayoutControl;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Data;
using DevExpress.Xpf.Editors.Data.Native;
using DevExpress.Xpf.Editors.Native;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.Editors.Validation.Native;
using DevExpress.Xpf.Editors.Settings.Native;
using DevExpress.Xpf.Editors.Flyout.Native;
using System.Windows.Media.Effects;
using System.ComponentModel;
using System.Windows.Markup;
namespace DevExpress.Xpf.Editors.Settings.TypedStyles{
	/// <summary>
	/// Derives from BaseEditSettingsTriggerExtension, so any members declared there sit beside
	/// these five, and no target type is overridden here.
	/// </summary>
	public class RangeBaseEditSettingsTriggerExtension : BaseEditSettingsTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "LargeStep")]
		public double LargeStep {
			// Passing typeof(RangeBaseEditSettings) together with the property keeps the owner
			// type equal to the class that declares the field. A new member should use the same
			// pairing.
			get { return GetValue<double>(RangeBaseEditSettings.LargeStepProperty, typeof(RangeBaseEditSettings)); }
			// Writes through the same LargeStepProperty key the getter reads, so a value set here
			// is what the getter returns.
			set { SetValue(RangeBaseEditSettings.LargeStepProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "Maximum")]
		public double Maximum {
			get { return GetValue<double>(RangeBaseEditSettings.MaximumProperty, typeof(RangeBaseEditSettings)); }
			set { SetValue(RangeBaseEditSettings.MaximumProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "Minimum")]
		public double Minimum {
			get { return GetValue<double>(RangeBaseEditSettings.MinimumProperty, typeof(RangeBaseEditSettings)); }
			set { SetValue(RangeBaseEditSettings.MinimumProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "Orientation")]
		public Orientation Orientation {
			get { return GetValue<Orientation>(RangeBaseEditSettings.OrientationProperty, typeof(RangeBaseEditSettings)); }
			set { SetValue(RangeBaseEditSettings.OrientationProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "SmallStep")]
		public double SmallStep {
			get { return GetValue<double>(RangeBaseEditSettings.SmallStepProperty, typeof(RangeBaseEditSettings)); }
			set { SetValue(RangeBaseEditSettings.SmallStepProperty, value); }
		}
	}
}
