/*
 * Describes a style aimed at RangeBaseEditSettings and lists five of its dependency properties as
 * pairs of members. For each property, a typed member reads through GetValue and writes through
 * SetValue. A MarkupExtension member with a _Source suffix reads through GetSource_ and writes
 * through SetSource. Both members of a pair are keyed by the same dependency property.
 * GetTargetType reports RangeBaseEditSettings, which is also the owner type passed to every
 * GetValue call.
 */
using System;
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
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	/// <summary>
	/// Inherits from BaseEditSettingsStyle, so these pairs add to whatever that base declares. Each
	/// property here carries the Behavior category that property grids use for grouping.
	/// </summary>
	public class RangeBaseEditSettingsStyle : BaseEditSettingsStyle {
		/// <summary>
		/// Returns the same type that every getter below passes to GetValue. Changing one without
		/// the others would leave the target type and the owner type disagreeing.
		/// </summary>
		protected override Type GetTargetType() { return typeof(RangeBaseEditSettings); }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "LargeStep")]
		public double LargeStep {
			get { return GetValue<double>(RangeBaseEditSettings.LargeStepProperty, typeof(RangeBaseEditSettings)); }
			set { SetValue(RangeBaseEditSettings.LargeStepProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "LargeStep")]
		public MarkupExtension LargeStep_Source {
			// Returns a MarkupExtension rather than a double, so a markup extension such as a
			// Binding can stand for LargeStep where a literal value is not wanted.
			get { return GetSource_(RangeBaseEditSettings.LargeStepProperty); }
			// Writes to the same LargeStepProperty key as the LargeStep setter above. Adding a
			// property means adding both members with one shared key.
			set { SetSource(RangeBaseEditSettings.LargeStepProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "Maximum")]
		public double Maximum {
			get { return GetValue<double>(RangeBaseEditSettings.MaximumProperty, typeof(RangeBaseEditSettings)); }
			set { SetValue(RangeBaseEditSettings.MaximumProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "Maximum")]
		public MarkupExtension Maximum_Source {
			get { return GetSource_(RangeBaseEditSettings.MaximumProperty); }
			set { SetSource(RangeBaseEditSettings.MaximumProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "Minimum")]
		public double Minimum {
			get { return GetValue<double>(RangeBaseEditSettings.MinimumProperty, typeof(RangeBaseEditSettings)); }
			set { SetValue(RangeBaseEditSettings.MinimumProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "Minimum")]
		public MarkupExtension Minimum_Source {
			get { return GetSource_(RangeBaseEditSettings.MinimumProperty); }
			set { SetSource(RangeBaseEditSettings.MinimumProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "Orientation")]
		public Orientation Orientation {
			get { return GetValue<Orientation>(RangeBaseEditSettings.OrientationProperty, typeof(RangeBaseEditSettings)); }
			set { SetValue(RangeBaseEditSettings.OrientationProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "Orientation")]
		public MarkupExtension Orientation_Source {
			get { return GetSource_(RangeBaseEditSettings.OrientationProperty); }
			set { SetSource(RangeBaseEditSettings.OrientationProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "SmallStep")]
		public double SmallStep {
			get { return GetValue<double>(RangeBaseEditSettings.SmallStepProperty, typeof(RangeBaseEditSettings)); }
			set { SetValue(RangeBaseEditSettings.SmallStepProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RangeBaseEditSettings), "SmallStep")]
		public MarkupExtension SmallStep_Source {
			get { return GetSource_(RangeBaseEditSettings.SmallStepProperty); }
			set { SetSource(RangeBaseEditSettings.SmallStepProperty, value); }
		}
	}
}
