/*
 * Defines strongly typed style and trigger wrappers for two chart elements, so that XAML can set
 * their dependency properties through ordinary CLR properties. Each wrapper getter calls the base
 * class GetValue<T> with the target control's dependency property and owner type, and each setter
 * passes the same dependency property to SetValue. PaneStyle also pairs every value property with
 * a MarkupExtension-typed _Source property that goes through GetSource_ and SetSource on that same
 * dependency property. This lets a binding or resource reference stand in for a literal. The
 * DXTypedStyleDescription attribute on each member records the target type and the property name
 * it maps to.
 */
using System;
using System.Collections.ObjectModel;
using DevExpress.Xpf.TypedStyles;
using System.Runtime.CompilerServices;
using System.Windows.Media;
using System.Windows.Controls;
using System.Windows;
using DevExpress.Xpf.TreeListGridCore;
using System.Windows.Markup;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Mvvm;
using DevExpress.Xpf.Ribbon;
using System.Windows.Media.Animation;
using Bars = DevExpress.Xpf.Docking;
using DevExpress.Xpf.PropertyGrid;
using GIS = DevExpress.Xpf.Map;
using RE = DevExpress.Xpf.RichEdit;
using RM = DevExpress.Xpf.Reports.UserDesigner;
using DevExpress.Xpf.NavBar;
using DevExpress.Xpf.WindowsUI;
using SS = DevExpress.Xpf.Spreadsheet;
using DevExpress.Xpf.Gauges;
using System.ComponentModel;
using DevExpress.Data.Utils.ServiceModel;
using DevExpress.Xpf.Mvvm.UI;
using DevExpress.Mvvm.UI;
using DevExpress.Xpf.Mvvm.UI.Interactivity;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.WindowsUI.UICustomization;


namespace DevExpress.Xpf.Charts.TypedStyles {
    #region ChartMirrorControlTriggerExtension
    /// <summary>
    /// Trigger-side wrapper over four ChartMirrorControl dependency properties. It has no _Source
    /// companions and no GetTargetType override, unlike PaneStyle below, so only literal values can
    /// be assigned through it.
    /// </summary>
    public class ChartMirrorControlTriggerExtension : ChartElementBaseTriggerExtension {
                /// <summary>
                /// The type and name in this attribute must match the dependency property used in
                /// the accessors below. Adding a property therefore means updating the attribute,
                /// the GetValue call and the SetValue call together.
                /// </summary>
                [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.ChartMirrorControl), "IsPseudo3D")]
        public global::System.Boolean IsPseudo3D
        {
            // The second argument repeats ChartMirrorControl as the owner type. It must stay the
            // same type that declares IsPseudo3DProperty, or the lookup in the base class receives
            // an inconsistent pair.
            get { return GetValue<global::System.Boolean>(global::DevExpress.Xpf.Charts.ChartMirrorControl.IsPseudo3DProperty, typeof(global::DevExpress.Xpf.Charts.ChartMirrorControl)); }
            // The setter hands the raw value to SetValue without validation. Any range or coercion
            // rules come from the base class or the dependency property itself, not from this
            // wrapper.
            set { SetValue(global::DevExpress.Xpf.Charts.ChartMirrorControl.IsPseudo3DProperty,value); }
        }

        /// <summary>
        /// MirrorBrush and MirrorOpacityBrush are both Brush-typed but map to separate dependency
        /// properties. Mixing them up would compile, so the property field in each accessor is the
        /// only thing that keeps them apart.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.ChartMirrorControl), "MirrorBrush")]
        public global::System.Windows.Media.Brush MirrorBrush
        {
            // Returns whatever GetValue<Brush> produces for MirrorBrushProperty. The wrapper adds
            // no default of its own.
            get { return GetValue<global::System.Windows.Media.Brush>(global::DevExpress.Xpf.Charts.ChartMirrorControl.MirrorBrushProperty, typeof(global::DevExpress.Xpf.Charts.ChartMirrorControl)); }
            set { SetValue(global::DevExpress.Xpf.Charts.ChartMirrorControl.MirrorBrushProperty,value); }
        }

        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.ChartMirrorControl), "MirrorOpacityBrush")]
        public global::System.Windows.Media.Brush MirrorOpacityBrush
        {
            get { return GetValue<global::System.Windows.Media.Brush>(global::DevExpress.Xpf.Charts.ChartMirrorControl.MirrorOpacityBrushProperty, typeof(global::DevExpress.Xpf.Charts.ChartMirrorControl)); }
            set { SetValue(global::DevExpress.Xpf.Charts.ChartMirrorControl.MirrorOpacityBrushProperty,value); }
        }

        /// <summary>
        /// Typed as UIElement, so any element, not only a chart series object, can be assigned. The
        /// wrapper does not check the runtime type.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.ChartMirrorControl), "Series")]
        public global::System.Windows.UIElement Series
        {
            // The UIElement reference is passed through as is in both directions; the wrapper
            // keeps no field of its own.
            get { return GetValue<global::System.Windows.UIElement>(global::DevExpress.Xpf.Charts.ChartMirrorControl.SeriesProperty, typeof(global::DevExpress.Xpf.Charts.ChartMirrorControl)); }
            set { SetValue(global::DevExpress.Xpf.Charts.ChartMirrorControl.SeriesProperty,value); }
        }
    }
    #endregion
    #region PaneStyle
    /// <summary>
    /// Typed style for Pane. It exposes each Pane dependency property twice: once as a typed value
    /// and once as a MarkupExtension source.
    /// </summary>
    public class PaneStyle : ChartElementStyle {
        /// <summary>
        /// Tells the base style which control type this style applies to. It must agree with the
        /// owner type passed to every GetValue call in this class.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(global::DevExpress.Xpf.Charts.Pane);
        }

        /// <summary>
        /// Category("Navigation") is a standard ComponentModel attribute that groups this property
        /// with the other navigation members in a property grid. It does not affect runtime
        /// behaviour.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "AxisXScrollBarOptions")]
        [global::System.ComponentModel.Category("Navigation")]
        public global::DevExpress.Xpf.Charts.ScrollBarOptions AxisXScrollBarOptions
        {
            // Reads the ScrollBarOptions object registered for AxisXScrollBarOptionsProperty,
            // using Pane as the owner type.
            get { return GetValue<global::DevExpress.Xpf.Charts.ScrollBarOptions>(global::DevExpress.Xpf.Charts.Pane.AxisXScrollBarOptionsProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.AxisXScrollBarOptionsProperty,value); }
        }
        /// <summary>
        /// Companion of AxisXScrollBarOptions. It carries the same attributes so designers list
        /// both under one name and category.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "AxisXScrollBarOptions")]
        [global::System.ComponentModel.Category("Navigation")]
        public MarkupExtension AxisXScrollBarOptions_Source {
            // GetSource_ returns the MarkupExtension stored for the dependency property rather
            // than a resolved value.
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.AxisXScrollBarOptionsProperty); }
            // SetSource targets the same dependency property as the typed setter above. How a
            // literal value and a source set on one property interact is decided by the base
            // class, not here.
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.AxisXScrollBarOptionsProperty,value); }
        }

        /// <summary>
        /// Mirrors the X-axis pair exactly, with AxisYScrollBarOptionsProperty in every accessor. A
        /// copy-paste change must update all four property references.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "AxisYScrollBarOptions")]
        [global::System.ComponentModel.Category("Navigation")]
        public global::DevExpress.Xpf.Charts.ScrollBarOptions AxisYScrollBarOptions
        {
            get { return GetValue<global::DevExpress.Xpf.Charts.ScrollBarOptions>(global::DevExpress.Xpf.Charts.Pane.AxisYScrollBarOptionsProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.AxisYScrollBarOptionsProperty,value); }
        }
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "AxisYScrollBarOptions")]
        [global::System.ComponentModel.Category("Navigation")]
        public MarkupExtension AxisYScrollBarOptions_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.AxisYScrollBarOptionsProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.AxisYScrollBarOptionsProperty,value); }
        }

        /// <summary>
        /// Browsable(false) hides this member from property grids, and EditorBrowsableState.Never
        /// hides it from IntelliSense. It remains fully usable from code and XAML.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "CrosshairArgumentBrush")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public global::System.Windows.Media.Brush CrosshairArgumentBrush
        {
            // Same pattern as the visible properties. The hiding attributes change only tooling
            // visibility, not how the value is read or written.
            get { return GetValue<global::System.Windows.Media.Brush>(global::DevExpress.Xpf.Charts.Pane.CrosshairArgumentBrushProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.CrosshairArgumentBrushProperty,value); }
        }
        /// <summary>
        /// The _Source companion repeats both hiding attributes so the pair stays consistently
        /// hidden.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "CrosshairArgumentBrush")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public MarkupExtension CrosshairArgumentBrush_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.CrosshairArgumentBrushProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.CrosshairArgumentBrushProperty,value); }
        }

        /// <summary>
        /// LineStyle-typed value for the crosshair argument line, hidden from designers like the
        /// brush above.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "CrosshairArgumentLineStyle")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public global::DevExpress.Xpf.Charts.LineStyle CrosshairArgumentLineStyle
        {
            get { return GetValue<global::DevExpress.Xpf.Charts.LineStyle>(global::DevExpress.Xpf.Charts.Pane.CrosshairArgumentLineStyleProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.CrosshairArgumentLineStyleProperty,value); }
        }
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "CrosshairArgumentLineStyle")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public MarkupExtension CrosshairArgumentLineStyle_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.CrosshairArgumentLineStyleProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.CrosshairArgumentLineStyleProperty,value); }
        }

        /// <summary>
        /// Value-side counterpart of CrosshairArgumentBrush, bound to CrosshairValueBrushProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "CrosshairValueBrush")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public global::System.Windows.Media.Brush CrosshairValueBrush
        {
            get { return GetValue<global::System.Windows.Media.Brush>(global::DevExpress.Xpf.Charts.Pane.CrosshairValueBrushProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.CrosshairValueBrushProperty,value); }
        }
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "CrosshairValueBrush")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public MarkupExtension CrosshairValueBrush_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.CrosshairValueBrushProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.CrosshairValueBrushProperty,value); }
        }

        /// <summary>
        /// Value-side counterpart of CrosshairArgumentLineStyle, bound to
        /// CrosshairValueLineStyleProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "CrosshairValueLineStyle")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public global::DevExpress.Xpf.Charts.LineStyle CrosshairValueLineStyle
        {
            get { return GetValue<global::DevExpress.Xpf.Charts.LineStyle>(global::DevExpress.Xpf.Charts.Pane.CrosshairValueLineStyleProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.CrosshairValueLineStyleProperty,value); }
        }
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "CrosshairValueLineStyle")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public MarkupExtension CrosshairValueLineStyle_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.CrosshairValueLineStyleProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.CrosshairValueLineStyleProperty,value); }
        }

        /// <summary>
        /// Category("Brushes") groups this with DomainBrush in a property grid.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "DomainBorderBrush")]
        [global::System.ComponentModel.Category("Brushes")]
        public global::System.Windows.Media.Brush DomainBorderBrush
        {
            get { return GetValue<global::System.Windows.Media.Brush>(global::DevExpress.Xpf.Charts.Pane.DomainBorderBrushProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.DomainBorderBrushProperty,value); }
        }
        /// <summary>
        /// The source form lets DomainBorderBrush come from a resource or binding extension instead
        /// of a fixed Brush instance.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "DomainBorderBrush")]
        [global::System.ComponentModel.Category("Brushes")]
        public MarkupExtension DomainBorderBrush_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.DomainBorderBrushProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.DomainBorderBrushProperty,value); }
        }

        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "DomainBrush")]
        [global::System.ComponentModel.Category("Brushes")]
        public global::System.Windows.Media.Brush DomainBrush
        {
            get { return GetValue<global::System.Windows.Media.Brush>(global::DevExpress.Xpf.Charts.Pane.DomainBrushProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.DomainBrushProperty,value); }
        }
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "DomainBrush")]
        [global::System.ComponentModel.Category("Brushes")]
        public MarkupExtension DomainBrush_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.DomainBrushProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.DomainBrushProperty,value); }
        }

        /// <summary>
        /// Declared as Boolean?, so the wrapper admits null as well as true and false. Setting null
        /// passes null to SetValue rather than false.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "EnableAxisXNavigation")]
        [global::System.ComponentModel.Category("Navigation")]
        public global::System.Boolean? EnableAxisXNavigation
        {
            // GetValue<Boolean?> is used so a null stored value comes back as null instead of
            // failing a cast to a non-nullable bool.
            get { return GetValue<global::System.Boolean?>(global::DevExpress.Xpf.Charts.Pane.EnableAxisXNavigationProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.EnableAxisXNavigationProperty,value); }
        }
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "EnableAxisXNavigation")]
        [global::System.ComponentModel.Category("Navigation")]
        public MarkupExtension EnableAxisXNavigation_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.EnableAxisXNavigationProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.EnableAxisXNavigationProperty,value); }
        }

        /// <summary>
        /// Same nullable pattern as EnableAxisXNavigation, bound to EnableAxisYNavigationProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "EnableAxisYNavigation")]
        [global::System.ComponentModel.Category("Navigation")]
        public global::System.Boolean? EnableAxisYNavigation
        {
            get { return GetValue<global::System.Boolean?>(global::DevExpress.Xpf.Charts.Pane.EnableAxisYNavigationProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.EnableAxisYNavigationProperty,value); }
        }
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "EnableAxisYNavigation")]
        [global::System.ComponentModel.Category("Navigation")]
        public MarkupExtension EnableAxisYNavigation_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.EnableAxisYNavigationProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.EnableAxisYNavigationProperty,value); }
        }

        /// <summary>
        /// Plain Double with no range check in the wrapper. Negative, NaN or infinite values reach
        /// SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "MirrorHeight")]
        [global::System.ComponentModel.Category("Behavior")]
        public global::System.Double MirrorHeight
        {
            get { return GetValue<global::System.Double>(global::DevExpress.Xpf.Charts.Pane.MirrorHeightProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.MirrorHeightProperty,value); }
        }
        /// <summary>
        /// Source form of MirrorHeight, grouped under the same Behavior category.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "MirrorHeight")]
        [global::System.ComponentModel.Category("Behavior")]
        public MarkupExtension MirrorHeight_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.MirrorHeightProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.MirrorHeightProperty,value); }
        }

        /// <summary>
        /// The collection properties are hidden from designers and IntelliSense but still settable.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "PaneItems")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public global::System.Collections.ObjectModel.ObservableCollection<object> PaneItems
        {
            // The setter stores the collection object itself through SetValue. Assigning replaces
            // the whole reference rather than merging items into an existing collection.
            get { return GetValue<global::System.Collections.ObjectModel.ObservableCollection<object>>(global::DevExpress.Xpf.Charts.Pane.PaneItemsProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.PaneItemsProperty,value); }
        }
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "PaneItems")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public MarkupExtension PaneItems_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.PaneItemsProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.PaneItemsProperty,value); }
        }

        /// <summary>
        /// Typed to SeriesPointItem elements; the other three collection wrappers differ only in
        /// element type and dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "Pseudo3DPointItems")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public global::System.Collections.ObjectModel.ObservableCollection<global::DevExpress.Xpf.Charts.SeriesPointItem> Pseudo3DPointItems
        {
            get { return GetValue<global::System.Collections.ObjectModel.ObservableCollection<global::DevExpress.Xpf.Charts.SeriesPointItem>>(global::DevExpress.Xpf.Charts.Pane.Pseudo3DPointItemsProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.Pseudo3DPointItemsProperty,value); }
        }
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "Pseudo3DPointItems")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public MarkupExtension Pseudo3DPointItems_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.Pseudo3DPointItemsProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.Pseudo3DPointItemsProperty,value); }
        }

        /// <summary>
        /// Collection of SeriesLabelItem, following the same replace-whole-reference pattern as
        /// PaneItems.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "SeriesLabelItems")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public global::System.Collections.ObjectModel.ObservableCollection<global::DevExpress.Xpf.Charts.SeriesLabelItem> SeriesLabelItems
        {
            get { return GetValue<global::System.Collections.ObjectModel.ObservableCollection<global::DevExpress.Xpf.Charts.SeriesLabelItem>>(global::DevExpress.Xpf.Charts.Pane.SeriesLabelItemsProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.SeriesLabelItemsProperty,value); }
        }
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "SeriesLabelItems")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public MarkupExtension SeriesLabelItems_Source {
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.SeriesLabelItemsProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.SeriesLabelItemsProperty,value); }
        }

        /// <summary>
        /// Collection of StackedBarTotalLabelItem, bound to TotalLabelItemsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "TotalLabelItems")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public global::System.Collections.ObjectModel.ObservableCollection<global::DevExpress.Xpf.Charts.StackedBarTotalLabelItem> TotalLabelItems
        {
            get { return GetValue<global::System.Collections.ObjectModel.ObservableCollection<global::DevExpress.Xpf.Charts.StackedBarTotalLabelItem>>(global::DevExpress.Xpf.Charts.Pane.TotalLabelItemsProperty, typeof(global::DevExpress.Xpf.Charts.Pane)); }
            set { SetValue(global::DevExpress.Xpf.Charts.Pane.TotalLabelItemsProperty,value); }
        }
        /// <summary>
        /// Last source companion in the class; like every other one, it shares its dependency
        /// property with the typed property just above.
        /// </summary>
        [DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Pane), "TotalLabelItems")]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        public MarkupExtension TotalLabelItems_Source {
            // Returns the stored extension for TotalLabelItemsProperty, not the collection it may
            // resolve to.
            get { return GetSource_(global::DevExpress.Xpf.Charts.Pane.TotalLabelItemsProperty); }
            set { SetSource(global::DevExpress.Xpf.Charts.Pane.TotalLabelItemsProperty,value); }
        }
    }
    #endregion
}
