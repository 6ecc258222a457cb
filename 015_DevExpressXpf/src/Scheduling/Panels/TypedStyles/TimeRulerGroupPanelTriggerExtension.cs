/*
 * Exposes TimeRulerGroupPanel dependency properties as typed members of a trigger extension. A
 * trigger can then set, by name, the ruler sizes, the time marker's style, position and
 * visibility, the scroll offset and the ruler collection. Each getter calls GetValue<T> with the
 * TimeRulerGroupPanel key and owner type, and each setter passes its value to SetValue under the
 * same key. There are no MarkupExtension forms here.
 */
namespace DevExpress.Xpf.Scheduling.Panels.TypedStyles {
	using System.Collections.Generic;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Media.Animation;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.Core.Native;
	using DevExpress.Xpf.Scheduling;
	using DevExpress.Xpf.Scheduling.VisualData;
	using DevExpress.Xpf.Scheduling.Panels;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Builds on GroupPanelBaseTriggerExtension. Every key used below is a TimeRulerGroupPanel
	/// field, including CellsCount, which shares its name with the month panel's property but not
	/// its key.
	/// </summary>
	public class TimeRulerGroupPanelTriggerExtension : GroupPanelBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(TimeRulerGroupPanel), "CellsCount")]
		public double CellsCount { get { return GetValue<double>(TimeRulerGroupPanel.CellsCountProperty, typeof(TimeRulerGroupPanel)); } set { SetValue(TimeRulerGroupPanel.CellsCountProperty, value); } }
		[DXTypedStyleDescription(typeof(TimeRulerGroupPanel), "ScrollOffset")]
		public double ScrollOffset { get { return GetValue<double>(TimeRulerGroupPanel.ScrollOffsetProperty, typeof(TimeRulerGroupPanel)); } set { SetValue(TimeRulerGroupPanel.ScrollOffsetProperty, value); } }
		/// <summary>
		/// TimeMarkerPosition, ScrollOffset and the two size members are plain doubles. This class
		/// passes them on as given with no range check, so a negative or NaN value reaches SetValue
		/// unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimeRulerGroupPanel), "TimeMarkerPosition")]
		public double TimeMarkerPosition { get { return GetValue<double>(TimeRulerGroupPanel.TimeMarkerPositionProperty, typeof(TimeRulerGroupPanel)); } set { SetValue(TimeRulerGroupPanel.TimeMarkerPositionProperty, value); } }
		[DXTypedStyleDescription(typeof(TimeRulerGroupPanel), "TimeMarkerStyle")]
		public Style TimeMarkerStyle { get { return GetValue<Style>(TimeRulerGroupPanel.TimeMarkerStyleProperty, typeof(TimeRulerGroupPanel)); } set { SetValue(TimeRulerGroupPanel.TimeMarkerStyleProperty, value); } }
		/// <summary>
		/// TimeMarkerVisibility and ActualTimeMarkerVisibility at the end use distinct Visibility
		/// keys, so setting one here does not write the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimeRulerGroupPanel), "TimeMarkerVisibility")]
		public Visibility TimeMarkerVisibility { get { return GetValue<Visibility>(TimeRulerGroupPanel.TimeMarkerVisibilityProperty, typeof(TimeRulerGroupPanel)); } set { SetValue(TimeRulerGroupPanel.TimeMarkerVisibilityProperty, value); } }
		[DXTypedStyleDescription(typeof(TimeRulerGroupPanel), "TimeRulerHeadersSize")]
		public double TimeRulerHeadersSize { get { return GetValue<double>(TimeRulerGroupPanel.TimeRulerHeadersSizeProperty, typeof(TimeRulerGroupPanel)); } set { SetValue(TimeRulerGroupPanel.TimeRulerHeadersSizeProperty, value); } }
		/// <summary>
		/// The ruler collection is typed as IEnumerable&lt;TimeRulerViewModel&gt; and is read back
		/// through GetValue with that exact type argument.
		/// </summary>
		[DXTypedStyleDescription(typeof(TimeRulerGroupPanel), "TimeRulers")]
		public IEnumerable<TimeRulerViewModel> TimeRulers { get { return GetValue<IEnumerable<TimeRulerViewModel>>(TimeRulerGroupPanel.TimeRulersProperty, typeof(TimeRulerGroupPanel)); } set { SetValue(TimeRulerGroupPanel.TimeRulersProperty, value); } }
		[DXTypedStyleDescription(typeof(TimeRulerGroupPanel), "TimeRulerSize")]
		public double TimeRulerSize { get { return GetValue<double>(TimeRulerGroupPanel.TimeRulerSizeProperty, typeof(TimeRulerGroupPanel)); } set { SetValue(TimeRulerGroupPanel.TimeRulerSizeProperty, value); } }
		[DXTypedStyleDescription(typeof(TimeRulerGroupPanel), "ActualTimeMarkerVisibility")]
		public Visibility ActualTimeMarkerVisibility { get { return GetValue<Visibility>(TimeRulerGroupPanel.ActualTimeMarkerVisibilityProperty, typeof(TimeRulerGroupPanel)); } set { SetValue(TimeRulerGroupPanel.ActualTimeMarkerVisibilityProperty, value); } }
	}
}
