/*
 * Exposes TrackBarEdit dependency properties as typed members on a style class and a trigger
 * extension, both built on the range-base edit types. The style covers eight properties, from
 * selection bounds to tick layout. Each is paired with a _Source member that stores a
 * MarkupExtension under the same TrackBarEdit property key. The trigger extension repeats those
 * eight as plain values and adds two more that the style does not offer. Getters read through
 * GetValue with TrackBarEdit as the owner type, and setters hand the value to SetValue unchanged.
 */
using DevExpress.Xpf.Editors.Primitives;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows.Markup;

namespace DevExpress.Xpf.Editors.TypedStyles {
	public class TrackBarEditStyle : RangeBaseEditStyle {
		/// <summary>
		/// Narrows the range-base edit style's target to TrackBarEdit, the owner type that every
		/// getter in this class passes to GetValue.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TrackBarEdit); }
		/// <summary>
		/// IsMoveToPointEnabled is a nullable bool, so a style can hold null here as well as true
		/// or false. The getter asks GetValue for Nullable&lt;Boolean&gt; to match.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarEdit), "IsMoveToPointEnabled")]
		public System.Nullable<bool> IsMoveToPointEnabled {
			get { return GetValue<System.Nullable<System.Boolean>>(TrackBarEdit.IsMoveToPointEnabledProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.IsMoveToPointEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "IsMoveToPointEnabled")]
		public MarkupExtension IsMoveToPointEnabled_Source {
			get { return GetSource_(TrackBarEdit.IsMoveToPointEnabledProperty); }
			set { SetSource(TrackBarEdit.IsMoveToPointEnabledProperty, value); }
		}
		/// <summary>
		/// Unlike the nullable member above, IsSnapToTickEnabled is read as a plain bool.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarEdit), "IsSnapToTickEnabled")]
		public bool IsSnapToTickEnabled {
			get { return GetValue<System.Boolean>(TrackBarEdit.IsSnapToTickEnabledProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.IsSnapToTickEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "IsSnapToTickEnabled")]
		public MarkupExtension IsSnapToTickEnabled_Source {
			get { return GetSource_(TrackBarEdit.IsSnapToTickEnabledProperty); }
			set { SetSource(TrackBarEdit.IsSnapToTickEnabledProperty, value); }
		}
		/// <summary>
		/// SelectionEnd and SelectionStart are independent members, and nothing in this class
		/// checks that the start lies below the end. A style could set start 8 and end 2, and both
		/// values would reach SetValue unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarEdit), "SelectionEnd")]
		public double SelectionEnd {
			get { return GetValue<System.Double>(TrackBarEdit.SelectionEndProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.SelectionEndProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "SelectionEnd")]
		public MarkupExtension SelectionEnd_Source {
			get { return GetSource_(TrackBarEdit.SelectionEndProperty); }
			set { SetSource(TrackBarEdit.SelectionEndProperty, value); }
		}
		/// <summary>
		/// SelectionStart is stored under its own key; as with SelectionEnd, no ordering against
		/// the other bound is checked here.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarEdit), "SelectionStart")]
		public double SelectionStart {
			get { return GetValue<System.Double>(TrackBarEdit.SelectionStartProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.SelectionStartProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "SelectionStart")]
		public MarkupExtension SelectionStart_Source {
			get { return GetSource_(TrackBarEdit.SelectionStartProperty); }
			set { SetSource(TrackBarEdit.SelectionStartProperty, value); }
		}
		/// <summary>
		/// Steps takes a DoubleCollection, and the setter hands the given collection object to
		/// SetValue without building a new one.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarEdit), "Steps")]
		public System.Windows.Media.DoubleCollection Steps {
			get { return GetValue<System.Windows.Media.DoubleCollection>(TrackBarEdit.StepsProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.StepsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "Steps")]
		public MarkupExtension Steps_Source {
			get { return GetSource_(TrackBarEdit.StepsProperty); }
			set { SetSource(TrackBarEdit.StepsProperty, value); }
		}
		/// <summary>
		/// TickFrequency and Ticks are stored under separate property keys here; this class does
		/// not reconcile a frequency with an explicit Ticks list.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarEdit), "TickFrequency")]
		public double TickFrequency {
			get { return GetValue<System.Double>(TrackBarEdit.TickFrequencyProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.TickFrequencyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "TickFrequency")]
		public MarkupExtension TickFrequency_Source {
			get { return GetSource_(TrackBarEdit.TickFrequencyProperty); }
			set { SetSource(TrackBarEdit.TickFrequencyProperty, value); }
		}
		/// <summary>
		/// Spelled with its full namespace because this file imports
		/// DevExpress.Xpf.Editors.Primitives and not System.Windows.Controls.Primitives.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarEdit), "TickPlacement")]
		public System.Windows.Controls.Primitives.TickPlacement TickPlacement {
			get { return GetValue<System.Windows.Controls.Primitives.TickPlacement>(TrackBarEdit.TickPlacementProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.TickPlacementProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "TickPlacement")]
		public MarkupExtension TickPlacement_Source {
			get { return GetSource_(TrackBarEdit.TickPlacementProperty); }
			set { SetSource(TrackBarEdit.TickPlacementProperty, value); }
		}
		/// <summary>
		/// Ticks, like Steps, is a DoubleCollection whose setter passes the given object straight
		/// to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarEdit), "Ticks")]
		public System.Windows.Media.DoubleCollection Ticks {
			get { return GetValue<System.Windows.Media.DoubleCollection>(TrackBarEdit.TicksProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.TicksProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "Ticks")]
		public MarkupExtension Ticks_Source {
			get { return GetSource_(TrackBarEdit.TicksProperty); }
			set { SetSource(TrackBarEdit.TicksProperty, value); }
		}
	}
	/// <summary>
	/// Trigger members are plain values only, with no _Source counterparts.
	/// </summary>
	public class TrackBarEditTriggerExtension : RangeBaseEditTriggerExtension {
		[DXTypedStyleDescription(typeof(TrackBarEdit), "IsMoveToPointEnabled")]
		public System.Nullable<bool> IsMoveToPointEnabled {
			get { return GetValue<System.Nullable<System.Boolean>>(TrackBarEdit.IsMoveToPointEnabledProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.IsMoveToPointEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "IsSnapToTickEnabled")]
		public bool IsSnapToTickEnabled {
			get { return GetValue<System.Boolean>(TrackBarEdit.IsSnapToTickEnabledProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.IsSnapToTickEnabledProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "SelectionEnd")]
		public double SelectionEnd {
			get { return GetValue<System.Double>(TrackBarEdit.SelectionEndProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.SelectionEndProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "SelectionStart")]
		public double SelectionStart {
			get { return GetValue<System.Double>(TrackBarEdit.SelectionStartProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.SelectionStartProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "Steps")]
		public System.Windows.Media.DoubleCollection Steps {
			get { return GetValue<System.Windows.Media.DoubleCollection>(TrackBarEdit.StepsProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.StepsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "TickFrequency")]
		public double TickFrequency {
			get { return GetValue<System.Double>(TrackBarEdit.TickFrequencyProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.TickFrequencyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "TickPlacement")]
		public System.Windows.Controls.Primitives.TickPlacement TickPlacement {
			get { return GetValue<System.Windows.Controls.Primitives.TickPlacement>(TrackBarEdit.TickPlacementProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.TickPlacementProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEdit), "Ticks")]
		public System.Windows.Media.DoubleCollection Ticks {
			get { return GetValue<System.Windows.Media.DoubleCollection>(TrackBarEdit.TicksProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.TicksProperty, value); }
		}
		/// <summary>
		/// IsRange and IsZoom appear only on the trigger extension. The style class above has no
		/// member for either key, so a trigger can name them while that style offers no typed
		/// setter for them.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarEdit), "IsRange")]
		public bool IsRange {
			get { return GetValue<System.Boolean>(TrackBarEdit.IsRangeProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.IsRangeProperty, value); }
		}
		/// <summary>
		/// Read through GetValue as a plain bool keyed by IsZoomProperty, with TrackBarEdit as the
		/// owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(TrackBarEdit), "IsZoom")]
		public bool IsZoom {
			get { return GetValue<System.Boolean>(TrackBarEdit.IsZoomProperty, typeof(TrackBarEdit)); }
			set { SetValue(TrackBarEdit.IsZoomProperty, value); }
		}
	}
}
