/*
 * Lets triggers test or set CalendarClient properties through strongly typed members. Each getter
 * calls GetValue<T> with the dependency property and CalendarClient as the owner type, and each
 * setter calls SetValue on the same dependency property, so a getter and its setter always address
 * one key. Only a trigger type is declared here, with no matching style class and no
 * markup-extension source members, so these members take literal values only. The
 * DXTypedStyleDescription attribute on each property repeats the owner type and the property name.
 */
namespace DevExpress.Xpf.Editors.RangeControl.TypedStyles {
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows.Controls.TypedStyles;
    using System.Runtime.CompilerServices;
    using System.Windows;
    using DevExpress.Xpf.Editors.RangeControl;
    using System.Collections.ObjectModel;

    /// <summary>
    /// Derives from ControlTriggerExtension, so it also carries the base control members; every
    /// member declared here keys on a CalendarClient dependency property.
    /// </summary>
    public class CalendarClientTriggerExtension : ControlTriggerExtension {
        /// <summary>
        /// The CalendarClient fields are written without their namespace because of the using for
        /// DevExpress.Xpf.Editors.RangeControl, while the owner type passed to GetValue is written
        /// out in full; both name the same type.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "AllowGrouping")]
        public bool AllowGrouping { get { return GetValue<bool>(CalendarClient.AllowGroupingProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.AllowGroupingProperty, value); } }
        /// <summary>
        /// CustomGroupIntervalFactory and CustomItemIntervalFactory each have their own key,
        /// separate from GroupIntervalFactory and ItemIntervalFactory further down, so setting one
        /// of these through this class does not set the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "CustomGroupIntervalFactory")]
        public DevExpress.Xpf.Editors.RangeControl.IntervalFactory CustomGroupIntervalFactory { get { return GetValue<DevExpress.Xpf.Editors.RangeControl.IntervalFactory>(CalendarClient.CustomGroupIntervalFactoryProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.CustomGroupIntervalFactoryProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "CustomItemIntervalFactory")]
        public DevExpress.Xpf.Editors.RangeControl.IntervalFactory CustomItemIntervalFactory { get { return GetValue<DevExpress.Xpf.Editors.RangeControl.IntervalFactory>(CalendarClient.CustomItemIntervalFactoryProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.CustomItemIntervalFactoryProperty, value); } }
        /// <summary>
        /// GroupingHeight is a plain double, and no range check happens here, so a negative or NaN
        /// value reaches SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "GroupingHeight")]
        public double GroupingHeight { get { return GetValue<double>(CalendarClient.GroupingHeightProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.GroupingHeightProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "GroupItemStyle")]
        public Style GroupItemStyle { get { return GetValue<Style>(CalendarClient.GroupItemStyleProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.GroupItemStyleProperty, value); } }
        /// <summary>
        /// This class hands the collection object to SetValue and never subscribes to its change
        /// events itself.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "IntervalFactories")]
        public ObservableCollection<DevExpress.Xpf.Editors.RangeControl.IntervalFactory> IntervalFactories { get { return GetValue<ObservableCollection<DevExpress.Xpf.Editors.RangeControl.IntervalFactory>>(CalendarClient.IntervalFactoriesProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.IntervalFactoriesProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "ItemStyle")]
        public Style ItemStyle { get { return GetValue<Style>(CalendarClient.ItemStyleProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.ItemStyleProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "ZoomOutSelectionMarkerTemplate")]
        public DataTemplate ZoomOutSelectionMarkerTemplate { get { return GetValue<DataTemplate>(CalendarClient.ZoomOutSelectionMarkerTemplateProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.ZoomOutSelectionMarkerTemplateProperty, value); } }
        /// <summary>
        /// End, Start, SelectionStart, SelectionEnd, VisibleStart and VisibleEnd are typed as
        /// object, so GetValue&lt;object&gt; makes no conversion and any value, such as a DateTime,
        /// reaches SetValue as given; nothing here checks that a start lies before its end.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "End")]
        public object End { get { return GetValue<object>(CalendarClient.EndProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.EndProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "GroupIntervalFactory")]
        public DevExpress.Xpf.Editors.RangeControl.IntervalFactory GroupIntervalFactory { get { return GetValue<DevExpress.Xpf.Editors.RangeControl.IntervalFactory>(CalendarClient.GroupIntervalFactoryProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.GroupIntervalFactoryProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "ItemIntervalFactory")]
        public DevExpress.Xpf.Editors.RangeControl.IntervalFactory ItemIntervalFactory { get { return GetValue<DevExpress.Xpf.Editors.RangeControl.IntervalFactory>(CalendarClient.ItemIntervalFactoryProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.ItemIntervalFactoryProperty, value); } }
        /// <summary>
        /// The selection and visible range pairs each use their own dependency property, so setting
        /// SelectionStart alone leaves SelectionEnd untouched in this trigger.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "SelectionEnd")]
        public object SelectionEnd { get { return GetValue<object>(CalendarClient.SelectionEndProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.SelectionEndProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "SelectionStart")]
        public object SelectionStart { get { return GetValue<object>(CalendarClient.SelectionStartProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.SelectionStartProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "Start")]
        public object Start { get { return GetValue<object>(CalendarClient.StartProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.StartProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "VisibleEnd")]
        public object VisibleEnd { get { return GetValue<object>(CalendarClient.VisibleEndProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.VisibleEndProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient), "VisibleStart")]
        public object VisibleStart { get { return GetValue<object>(CalendarClient.VisibleStartProperty, typeof(DevExpress.Xpf.Editors.RangeControl.CalendarClient)); } set { SetValue(CalendarClient.VisibleStartProperty, value); } }
    }
}
