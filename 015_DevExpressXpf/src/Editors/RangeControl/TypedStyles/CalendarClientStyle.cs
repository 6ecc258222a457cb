/*
 * Maps eight CalendarClient dependency properties onto typed CLR properties of a ControlStyle
 * subclass. Each value property reads through GetValue<T>, passing the CalendarClient dependency
 * property and typeof(CalendarClient), and writes the incoming value through SetValue with that
 * same property. Each matching _Source property keys on the same dependency property but holds a
 * MarkupExtension, read through GetSource_ and written through SetSource. The class declares no
 * fields, so all state sits behind those four base calls.
 */
using System;
using System.Windows.Markup;
using System.Windows;
using System.Collections.ObjectModel;
using System.Windows.Controls;
using DevExpress.Xpf.Editors.RangeControl;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Editors.RangeControl.TypedStyles {
    /// <summary>
    /// A value property and its _Source twin share one dependency-property key, so both reach the
    /// base class under that single key.
    /// </summary>
    public class CalendarClientStyle : ControlStyle {
        /// <summary>
        /// Returns CalendarClient as the target type. This matches the owner type passed to every
        /// GetValue call below and the owner of every dependency property used here.
        /// </summary>
        protected override Type GetTargetType() { return typeof(CalendarClient); }
        /// <summary>
        /// The attribute names the same CalendarClient member as the property itself. The getter
        /// hands both the dependency property and the owner type to GetValue&lt;bool&gt;, and the
        /// setter forwards the raw value to SetValue with no check or conversion.
        /// </summary>
        [DXTypedStyleDescription(typeof(CalendarClient), "AllowGrouping")]
        public bool AllowGrouping { get { return this.GetValue<bool>(CalendarClient.AllowGroupingProperty, typeof(CalendarClient)); } set { SetValue(CalendarClient.AllowGroupingProperty, value); } }
        /// <summary>
        /// This property and the next are separate dependency properties, each typed as a single
        /// IntervalFactory, unlike IntervalFactories below, which is a collection.
        /// </summary>
        [DXTypedStyleDescription(typeof(CalendarClient), "CustomGroupIntervalFactory")]
        public IntervalFactory CustomGroupIntervalFactory { get { return this.GetValue<IntervalFactory>(CalendarClient.CustomGroupIntervalFactoryProperty, typeof(CalendarClient)); } set { SetValue(CalendarClient.CustomGroupIntervalFactoryProperty, value); } }
        [DXTypedStyleDescription(typeof(CalendarClient), "CustomItemIntervalFactory")]
        public IntervalFactory CustomItemIntervalFactory { get { return this.GetValue<IntervalFactory>(CalendarClient.CustomItemIntervalFactoryProperty, typeof(CalendarClient)); } set { SetValue(CalendarClient.CustomItemIntervalFactoryProperty, value); } }
        /// <summary>
        /// No range check happens here, so negative, zero or NaN heights reach SetValue exactly as
        /// given.
        /// </summary>
        [DXTypedStyleDescription(typeof(CalendarClient), "GroupingHeight")]
        public double GroupingHeight { get { return this.GetValue<double>(CalendarClient.GroupingHeightProperty, typeof(CalendarClient)); } set { SetValue(CalendarClient.GroupingHeightProperty, value); } }
        [DXTypedStyleDescription(typeof(CalendarClient), "GroupItemStyle")]
        public System.Windows.Style GroupItemStyle { get { return this.GetValue<System.Windows.Style>(CalendarClient.GroupItemStyleProperty, typeof(CalendarClient)); } set { SetValue(CalendarClient.GroupItemStyleProperty, value); } }
        /// <summary>
        /// The setter passes the whole collection object to SetValue as one value for
        /// IntervalFactoriesProperty. Nothing here merges it with an existing collection or adds
        /// items one by one, and null is forwarded like any other value.
        /// </summary>
        [DXTypedStyleDescription(typeof(CalendarClient), "IntervalFactories")]
        public ObservableCollection<IntervalFactory> IntervalFactories { get { return this.GetValue<ObservableCollection<IntervalFactory>>(CalendarClient.IntervalFactoriesProperty, typeof(CalendarClient)); } set { SetValue(CalendarClient.IntervalFactoriesProperty, value); } }
        [DXTypedStyleDescription(typeof(CalendarClient), "ItemStyle")]
        public System.Windows.Style ItemStyle { get { return this.GetValue<System.Windows.Style>(CalendarClient.ItemStyleProperty, typeof(CalendarClient)); } set { SetValue(CalendarClient.ItemStyleProperty, value); } }
        [DXTypedStyleDescription(typeof(CalendarClient), "ZoomOutSelectionMarkerTemplate")]
        public System.Windows.DataTemplate ZoomOutSelectionMarkerTemplate { get { return this.GetValue<System.Windows.DataTemplate>(CalendarClient.ZoomOutSelectionMarkerTemplateProperty, typeof(CalendarClient)); } set { SetValue(CalendarClient.ZoomOutSelectionMarkerTemplateProperty, value); } }

        #region DXTypedSourceProperties
		/// <summary>
		/// Each _Source property pairs with the value property of the same name above and uses the
		/// same dependency property, but stores a MarkupExtension rather than a typed value.
		/// </summary>
		[DXTypedStyleDescription(typeof(CalendarClient), "AllowGrouping")]
		public MarkupExtension AllowGrouping_Source { get { return GetSource_(CalendarClient.AllowGroupingProperty); } set { SetSource(CalendarClient.AllowGroupingProperty, value); } }
		[DXTypedStyleDescription(typeof(CalendarClient), "CustomGroupIntervalFactory")]
		public MarkupExtension CustomGroupIntervalFactory_Source { get { return GetSource_(CalendarClient.CustomGroupIntervalFactoryProperty); } set { SetSource(CalendarClient.CustomGroupIntervalFactoryProperty, value); } }
		[DXTypedStyleDescription(typeof(CalendarClient), "CustomItemIntervalFactory")]
		public MarkupExtension CustomItemIntervalFactory_Source { get { return GetSource_(CalendarClient.CustomItemIntervalFactoryProperty); } set { SetSource(CalendarClient.CustomItemIntervalFactoryProperty, value); } }
		[DXTypedStyleDescription(typeof(CalendarClient), "GroupingHeight")]
		public MarkupExtension GroupingHeight_Source { get { return GetSource_(CalendarClient.GroupingHeightProperty); } set { SetSource(CalendarClient.GroupingHeightProperty, value); } }
		[DXTypedStyleDescription(typeof(CalendarClient), "GroupItemStyle")]
		public MarkupExtension GroupItemStyle_Source { get { return GetSource_(CalendarClient.GroupItemStyleProperty); } set { SetSource(CalendarClient.GroupItemStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(CalendarClient), "IntervalFactories")]
		public MarkupExtension IntervalFactories_Source { get { return GetSource_(CalendarClient.IntervalFactoriesProperty); } set { SetSource(CalendarClient.IntervalFactoriesProperty, value); } }
		[DXTypedStyleDescription(typeof(CalendarClient), "ItemStyle")]
		public MarkupExtension ItemStyle_Source { get { return GetSource_(CalendarClient.ItemStyleProperty); } set { SetSource(CalendarClient.ItemStyleProperty, value); } }
		/// <summary>
		/// Every value property above has exactly one entry here with an identical attribute, and
		/// both lists run in the same alphabetical order.
		/// </summary>
		[DXTypedStyleDescription(typeof(CalendarClient), "ZoomOutSelectionMarkerTemplate")]
		public MarkupExtension ZoomOutSelectionMarkerTemplate_Source { get { return GetSource_(CalendarClient.ZoomOutSelectionMarkerTemplateProperty); } set { SetSource(CalendarClient.ZoomOutSelectionMarkerTemplateProperty, value); } }
        #endregion
    }
}
