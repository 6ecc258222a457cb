/*
 * Exposes TrackBarEditSettings' TickFrequency and TickPlacement dependency properties as typed
 * members on a style class and on a trigger extension, both built on the range-base edit settings
 * types. Each style member pairs a plain value with a _Source member. The plain value is read
 * through GetValue with TrackBarEditSettings as the owner type and written through SetValue. The
 * _Source member holds a MarkupExtension for the same property key. The trigger extension keeps
 * only the plain members.
 */
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Primitives;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;

namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	public class TrackBarEditSettingsStyle : RangeBaseEditSettingsStyle {
		/// <summary>
		/// Narrows the target type to TrackBarEditSettings, the same owner type that the getters
		/// below pass to GetValue.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TrackBarEditSettings); }
		[DXTypedStyleDescription(typeof(TrackBarEditSettings), "TickFrequency")]
		[System.ComponentModel.Category("Behavior")]
		public double TickFrequency {
			get { return GetValue<System.Double>(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickFrequencyProperty, typeof(TrackBarEditSettings)); }
			set { SetValue(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickFrequencyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEditSettings), "TickFrequency")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension TickFrequency_Source {
			get { return GetSource_(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickFrequencyProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickFrequencyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEditSettings), "TickPlacement")]
		[System.ComponentModel.Category("Behavior")]
		public TickPlacement TickPlacement {
			get { return GetValue<TickPlacement>(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickPlacementProperty, typeof(TrackBarEditSettings)); }
			set { SetValue(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickPlacementProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEditSettings), "TickPlacement")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension TickPlacement_Source {
			get { return GetSource_(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickPlacementProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickPlacementProperty, value); }
		}
	}
	/// <summary>
	/// Lists the same two properties and keys as the style, but without _Source members.
	/// </summary>
	public class TrackBarEditSettingsTriggerExtension : RangeBaseEditSettingsTriggerExtension {
		[DXTypedStyleDescription(typeof(TrackBarEditSettings), "TickFrequency")]
		[System.ComponentModel.Category("Behavior")]
		public double TickFrequency {
			get { return GetValue<System.Double>(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickFrequencyProperty, typeof(TrackBarEditSettings)); }
			set { SetValue(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickFrequencyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEditSettings), "TickPlacement")]
		[System.ComponentModel.Category("Behavior")]
		public TickPlacement TickPlacement {
			get { return GetValue<TickPlacement>(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickPlacementProperty, typeof(TrackBarEditSettings)); }
			set { SetValue(DevExpress.Xpf.Editors.Settings.TrackBarEditSettings.TickPlacementProperty, value); }
		}
	}
}
