/*
 * Exposes the dependency properties of FunnelSeries2DItemsControl as strongly typed members, once
 * on a style class and once on a trigger extension class. Each value member's getter calls
 * GetValue with the control's property key and typeof(FunnelSeries2DItemsControl), and its setter
 * calls SetValue with the same key. Each style member has a twin ending in _Source. The twin takes
 * a MarkupExtension through GetSource_ and SetSource on that same key, so a markup extension can
 * be given in place of a literal value. The trigger extension repeats the value members but has no
 * _Source twins.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Collections.ObjectModel;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.Native;
using System.Windows.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Media.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Adds four FunnelSeries2DItemsControl keys on top of what Diagram2DItemsControlStyle already
    /// provides.
    /// </summary>
    public class FunnelSeries2DItemsControlStyle : Diagram2DItemsControlStyle {
        /// <summary>
        /// Returns FunnelSeries2DItemsControl, and every key used below is a static field of that
        /// type, so changing the type here means changing those keys as well.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(FunnelSeries2DItemsControl);}
		/// <summary>
		/// Category puts the member under Common in a property grid, and the name given to
		/// DXTypedStyleDescription matches the dependency property it wraps, as it does for every
		/// member in this file.
		/// </summary>
		[ System.ComponentModel.Category("Common")]
		[ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "PointsContainer")]
		public ItemsControl PointsContainer {
			get { return GetValue<ItemsControl>(FunnelSeries2DItemsControl.PointsContainerProperty, typeof(FunnelSeries2DItemsControl));}
			set { SetValue(FunnelSeries2DItemsControl.PointsContainerProperty, value);}
		 }
		/// <summary>
		/// Uses the same PointsContainerProperty key as PointsContainer, so this pair sets one
		/// underlying property in two ways: as an ItemsControl instance or as a markup extension.
		/// </summary>
		[ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "PointsContainer")]
		[ System.ComponentModel.Category("Common")]
		public MarkupExtension PointsContainer_Source {
			get { return GetSource_(FunnelSeries2DItemsControl.PointsContainerProperty);}
			set {SetSource(FunnelSeries2DItemsControl.PointsContainerProperty, value);}
		 }

		/// <summary>
		/// The type argument of GetValue is Series, which has to agree with how SeriesProperty is
		/// declared on the control.
		/// </summary>
		[ System.ComponentModel.Category("Common")]
		[ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "Series")]
		public Series Series {
			get { return GetValue<Series>(FunnelSeries2DItemsControl.SeriesProperty, typeof(FunnelSeries2DItemsControl));}
			set { SetValue(FunnelSeries2DItemsControl.SeriesProperty, value);}
		 }
		/// <summary>
		/// Shares SeriesProperty with the Series member, so renaming or replacing the key means
		/// updating both members together.
		/// </summary>
		[ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "Series")]
		[ System.ComponentModel.Category("Common")]
		public MarkupExtension Series_Source {
			get { return GetSource_(FunnelSeries2DItemsControl.SeriesProperty);}
			set {SetSource(FunnelSeries2DItemsControl.SeriesProperty, value);}
		 }

		/// <summary>
		/// Wraps SeriesLabelProperty with a SeriesLabel-typed getter and setter.
		/// </summary>
		[ System.ComponentModel.Category("Common")]
		[ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "SeriesLabel")]
		public SeriesLabel SeriesLabel {
			get { return GetValue<SeriesLabel>(FunnelSeries2DItemsControl.SeriesLabelProperty, typeof(FunnelSeries2DItemsControl));}
			set { SetValue(FunnelSeries2DItemsControl.SeriesLabelProperty, value);}
		 }
		/// <summary>
		/// Markup extension form of SeriesLabel on the same key.
		/// </summary>
		[ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "SeriesLabel")]
		[ System.ComponentModel.Category("Common")]
		public MarkupExtension SeriesLabel_Source {
			get { return GetSource_(FunnelSeries2DItemsControl.SeriesLabelProperty);}
			set {SetSource(FunnelSeries2DItemsControl.SeriesLabelProperty, value);}
		 }

		/// <summary>
		/// The setter hands a whole ObservableCollection of SeriesLabelItem to SetValue under
		/// SeriesLabelItemsProperty, and the getter asks for the same collection type back.
		/// </summary>
		[ System.ComponentModel.Category("Common")]
		[ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "SeriesLabelItems")]
		public ObservableCollection<SeriesLabelItem> SeriesLabelItems {
			get { return GetValue<ObservableCollection<SeriesLabelItem>>(FunnelSeries2DItemsControl.SeriesLabelItemsProperty, typeof(FunnelSeries2DItemsControl));}
			set { SetValue(FunnelSeries2DItemsControl.SeriesLabelItemsProperty, value);}
		 }
		/// <summary>
		/// Markup extension form of SeriesLabelItems, again on SeriesLabelItemsProperty.
		/// </summary>
		[ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "SeriesLabelItems")]
		[ System.ComponentModel.Category("Common")]
		public MarkupExtension SeriesLabelItems_Source {
			get { return GetSource_(FunnelSeries2DItemsControl.SeriesLabelItemsProperty);}
			set {SetSource(FunnelSeries2DItemsControl.SeriesLabelItemsProperty, value);}
		 }

    }

    /// <summary>
    /// Trigger counterpart of the style, derived from Diagram2DItemsControlTriggerExtension. It
    /// carries the same four value members with the same keys and owner type, but has no _Source
    /// members.
    /// </summary>
    public class FunnelSeries2DItemsControlTriggerExtension : Diagram2DItemsControlTriggerExtension {
        /// <summary>
        /// Same key and type as the style's PointsContainer.
        /// </summary>
        [ System.ComponentModel.Category("Common")]
        [ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "PointsContainer")]
        public ItemsControl PointsContainer {
            get { return GetValue<ItemsControl>(FunnelSeries2DItemsControl.PointsContainerProperty, typeof(FunnelSeries2DItemsControl));}
            set { SetValue(FunnelSeries2DItemsControl.PointsContainerProperty, value);}
         }

        /// <summary>
        /// Same SeriesProperty key as the style member.
        /// </summary>
        [ System.ComponentModel.Category("Common")]
        [ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "Series")]
        public Series Series {
            get { return GetValue<Series>(FunnelSeries2DItemsControl.SeriesProperty, typeof(FunnelSeries2DItemsControl));}
            set { SetValue(FunnelSeries2DItemsControl.SeriesProperty, value);}
         }

        /// <summary>
        /// Same SeriesLabelProperty key as the style member.
        /// </summary>
        [ System.ComponentModel.Category("Common")]
        [ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "SeriesLabel")]
        public SeriesLabel SeriesLabel {
            get { return GetValue<SeriesLabel>(FunnelSeries2DItemsControl.SeriesLabelProperty, typeof(FunnelSeries2DItemsControl));}
            set { SetValue(FunnelSeries2DItemsControl.SeriesLabelProperty, value);}
         }

        /// <summary>
        /// Same collection type and key as the style's SeriesLabelItems.
        /// </summary>
        [ System.ComponentModel.Category("Common")]
        [ DXTypedStyleDescription(typeof(FunnelSeries2DItemsControl), "SeriesLabelItems")]
        public ObservableCollection<SeriesLabelItem> SeriesLabelItems {
            get { return GetValue<ObservableCollection<SeriesLabelItem>>(FunnelSeries2DItemsControl.SeriesLabelItemsProperty, typeof(FunnelSeries2DItemsControl));}
            set { SetValue(FunnelSeries2DItemsControl.SeriesLabelItemsProperty, value);}
         }
    }
}
