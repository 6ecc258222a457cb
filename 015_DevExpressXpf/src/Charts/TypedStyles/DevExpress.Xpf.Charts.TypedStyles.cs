/*
 * Gives XAML a strongly typed style class and a matching trigger-extension class for each chart
 * model control and panel, so setters can be written as named, typed properties. Each style class
 * overrides GetTargetType to name the control it styles, and each property it exposes forwards
 * reads and writes to the base class helpers, keyed by that control's dependency property.
 * Properties that can also be set from a markup extension get a second "_Source" property keyed by
 * the same dependency property. Trigger extensions expose the same typed properties but have
 * neither the "_Source" variants nor a GetTargetType override.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using System.Windows.Media;
using System.Windows.Media.Animation;
using DevExpress.Utils;
using DevExpress.Xpf.Core;
using DevExpress.Data;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Typed style for CandleStick2DModelPanel; it adds a single property, Elements, to whatever
    /// PanelStyle already provides.
    /// </summary>
    public class CandleStick2DModelPanelStyle : PanelStyle {
        /// <summary>
        /// Keep this type equal to the owner type passed to GetValue below, so the style's target
        /// and its property keys refer to the same control class.
        /// </summary>
        protected override Type GetTargetType() { return typeof(CandleStick2DModelPanel); }

        [DXTypedStyleDescription(typeof(CandleStick2DModelPanel), "Elements")]
        public CandleStickElements Elements { 
            // Reads through the base helper using the panel's ElementsProperty as the key and the
            // panel type as owner, then casts the result to CandleStickElements.
            get { return (CandleStickElements)GetValue<CandleStickElements>(CandleStick2DModelPanel.ElementsProperty, typeof(CandleStick2DModelPanel)); }
            // Writes the value under the same dependency property key the getter reads, so a get
            // after a set addresses one property.
            set { SetValue(CandleStick2DModelPanel.ElementsProperty, value); } 
        }
        /// <summary>
        /// Both Elements and Elements_Source are keyed by ElementsProperty, so they describe one
        /// property of the target, once as a literal value and once as a markup extension.
        /// </summary>
        [DXTypedStyleDescription(typeof(CandleStick2DModelPanel), "Elements")]
        public MarkupExtension Elements_Source {
		    // Returns what the base class holds as the markup-extension source for
		    // ElementsProperty, rather than a typed value.
		    get { return GetSource_(CandleStick2DModelPanel.ElementsProperty); }
		    set { SetSource(CandleStick2DModelPanel.ElementsProperty, value); }
	    }
    }

    /// <summary>
    /// Trigger counterpart of the panel style: the same typed Elements property, with no "_Source"
    /// variant and no target-type override.
    /// </summary>
    public class CandleStick2DModelPanelTriggerExtension : PanelTriggerExtension {
        [DXTypedStyleDescription(typeof(CandleStick2DModelPanel), "Elements")]
        public CandleStickElements Elements { 
            // Same key and owner pair as the style's getter, so style and trigger address the
            // identical dependency property.
            get { return (CandleStickElements)GetValue<CandleStickElements>(CandleStick2DModelPanel.ElementsProperty, typeof(CandleStick2DModelPanel)); }
            set { SetValue(CandleStick2DModelPanel.ElementsProperty, value); } 
        }
    }

    /// <summary>
    /// Adds no properties of its own; it only narrows the target type, so every settable property
    /// comes from PredefinedModelControlStyle.
    /// </summary>
    public class ThinStock2DModelControlStyle : PredefinedModelControlStyle {
        protected override Type GetTargetType() { return typeof(ThinStock2DModelControl); }

    }

    /// <summary>
    /// Empty subclass that gives triggers for this control a type-specific name; all members are
    /// inherited.
    /// </summary>
    public class ThinStock2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension {
    }

    /// <summary>
    /// Same shape as the thin stock style, differing only in the control type returned below.
    /// </summary>
    public class FlatStock2DModelControlStyle : PredefinedModelControlStyle {
        protected override Type GetTargetType() { return typeof(FlatStock2DModelControl); }

    }

    public class FlatStock2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension {
    }

    /// <summary>
    /// Only the target type differs from the other predefined stock styles.
    /// </summary>
    public class DropsStock2DModelControlStyle : PredefinedModelControlStyle {
        protected override Type GetTargetType() { return typeof(DropsStock2DModelControl); }

    }

    public class DropsStock2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension {
    }

    /// <summary>
    /// Only the target type distinguishes this style from its predefined stock siblings.
    /// </summary>
    public class ArrowsStock2DModelControlStyle : PredefinedModelControlStyle {
        protected override Type GetTargetType() { return typeof(ArrowsStock2DModelControl); }

    }

    public class ArrowsStock2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension {
    }

    /// <summary>
    /// Style for the custom stock model, exposing three data templates, each as a typed
    /// DataTemplate and as a markup-extension source.
    /// </summary>
    public class CustomStockModelControlStyle : CustomModelControlStyle {
        protected override Type GetTargetType() { return typeof(CustomStockModelControl); }

        /// <summary>
        /// The standard Category attribute groups this property under "Presentation" in designers'
        /// property grids.
        /// </summary>
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(CustomStockModelControl), "CenterLineTemplate")]
        public DataTemplate CenterLineTemplate { 
            // Reads the center line template keyed by
            // CustomStockModelControl.CenterLineTemplateProperty and casts it to DataTemplate.
            get { return (DataTemplate)GetValue<DataTemplate>(CustomStockModelControl.CenterLineTemplateProperty, typeof(CustomStockModelControl)); }
            set { SetValue(CustomStockModelControl.CenterLineTemplateProperty, value); } 
        }
        /// <summary>
        /// Markup-extension counterpart of CenterLineTemplate, keyed by the same dependency
        /// property.
        /// </summary>
        [DXTypedStyleDescription(typeof(CustomStockModelControl), "CenterLineTemplate")]
        [Category("Presentation")]
        public MarkupExtension CenterLineTemplate_Source {
		    get { return GetSource_(CustomStockModelControl.CenterLineTemplateProperty); }
		    set { SetSource(CustomStockModelControl.CenterLineTemplateProperty, value); }
	    }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(CustomStockModelControl), "CloseLineTemplate")]
        public DataTemplate CloseLineTemplate { 
            // Keyed by CloseLineTemplateProperty; the pattern matches CenterLineTemplate, only the
            // key differs.
            get { return (DataTemplate)GetValue<DataTemplate>(CustomStockModelControl.CloseLineTemplateProperty, typeof(CustomStockModelControl)); }
            set { SetValue(CustomStockModelControl.CloseLineTemplateProperty, value); } 
        }
        [DXTypedStyleDescription(typeof(CustomStockModelControl), "CloseLineTemplate")]
        [Category("Presentation")]
        public MarkupExtension CloseLineTemplate_Source {
		    // Source accessor for CloseLineTemplateProperty, mirroring the typed property above.
		    get { return GetSource_(CustomStockModelControl.CloseLineTemplateProperty); }
		    set { SetSource(CustomStockModelControl.CloseLineTemplateProperty, value); }
	    }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(CustomStockModelControl), "OpenLineTemplate")]
        public DataTemplate OpenLineTemplate { 
            // Keyed by OpenLineTemplateProperty; a wrong key here would make the typed and source
            // properties refer to different dependency properties.
            get { return (DataTemplate)GetValue<DataTemplate>(CustomStockModelControl.OpenLineTemplateProperty, typeof(CustomStockModelControl)); }
            set { SetValue(CustomStockModelControl.OpenLineTemplateProperty, value); } 
        }
        [DXTypedStyleDescription(typeof(CustomStockModelControl), "OpenLineTemplate")]
        [Category("Presentation")]
        public MarkupExtension OpenLineTemplate_Source {
		    // Source accessor for OpenLineTemplateProperty.
		    get { return GetSource_(CustomStockModelControl.OpenLineTemplateProperty); }
		    set { SetSource(CustomStockModelControl.OpenLineTemplateProperty, value); }
	    }
    }

    /// <summary>
    /// Trigger counterpart with the same three templates as typed DataTemplate properties only.
    /// </summary>
    public class CustomStockModelControlTriggerExtension : CustomModelControlTriggerExtension {
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(CustomStockModelControl), "CenterLineTemplate")]
        public DataTemplate CenterLineTemplate { 
            // Uses the same key and owner type as the style's CenterLineTemplate getter.
            get { return (DataTemplate)GetValue<DataTemplate>(CustomStockModelControl.CenterLineTemplateProperty, typeof(CustomStockModelControl)); }
            set { SetValue(CustomStockModelControl.CenterLineTemplateProperty, value); } 
        }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(CustomStockModelControl), "CloseLineTemplate")]
        public DataTemplate CloseLineTemplate { 
            get { return (DataTemplate)GetValue<DataTemplate>(CustomStockModelControl.CloseLineTemplateProperty, typeof(CustomStockModelControl)); }
            set { SetValue(CustomStockModelControl.CloseLineTemplateProperty, value); } 
        }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(CustomStockModelControl), "OpenLineTemplate")]
        public DataTemplate OpenLineTemplate { 
            get { return (DataTemplate)GetValue<DataTemplate>(CustomStockModelControl.OpenLineTemplateProperty, typeof(CustomStockModelControl)); }
            set { SetValue(CustomStockModelControl.OpenLineTemplateProperty, value); } 
        }
    }

    /// <summary>
    /// Counterpart of the candlestick panel style for Stock2DModelPanel, with Elements typed as
    /// StockElements instead of CandleStickElements.
    /// </summary>
    public class Stock2DModelPanelStyle : PanelStyle {
        protected override Type GetTargetType() { return typeof(Stock2DModelPanel); }

        [DXTypedStyleDescription(typeof(Stock2DModelPanel), "Elements")]
        public StockElements Elements { 
            // Cast to StockElements; the owner type passed is Stock2DModelPanel, matching the
            // target type returned above.
            get { return (StockElements)GetValue<StockElements>(Stock2DModelPanel.ElementsProperty, typeof(Stock2DModelPanel)); }
            set { SetValue(Stock2DModelPanel.ElementsProperty, value); } 
        }
        [DXTypedStyleDescription(typeof(Stock2DModelPanel), "Elements")]
        public MarkupExtension Elements_Source {
		    // Markup-extension source keyed by Stock2DModelPanel.ElementsProperty, not the
		    // candlestick panel's key.
		    get { return GetSource_(Stock2DModelPanel.ElementsProperty); }
		    set { SetSource(Stock2DModelPanel.ElementsProperty, value); }
	    }
    }

    /// <summary>
    /// Trigger counterpart exposing only the typed Elements property.
    /// </summary>
    public class Stock2DModelPanelTriggerExtension : PanelTriggerExtension {
        [DXTypedStyleDescription(typeof(Stock2DModelPanel), "Elements")]
        public StockElements Elements { 
            get { return (StockElements)GetValue<StockElements>(Stock2DModelPanel.ElementsProperty, typeof(Stock2DModelPanel)); }
            set { SetValue(Stock2DModelPanel.ElementsProperty, value); } 
        }
    }

    /// <summary>
    /// Base style for the predefined pie models; the funnel and pie styles further down derive from
    /// it.
    /// </summary>
    public class PredefinedPie2DModelControlStyle : PredefinedModelControlStyle {
        protected override Type GetTargetType() { return typeof(PredefinedPie2DModelControl); }

    }

    /// <summary>
    /// Trigger base class for the pie-derived trigger extensions later in the file.
    /// </summary>
    public class PredefinedPie2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension {
    }

    /// <summary>
    /// Derives from the pie style, not from PredefinedModelControlStyle directly, so it inherits
    /// that chain and overrides the target type to the funnel control.
    /// </summary>
    public class SimpleFunnel2DModelControlStyle : PredefinedPie2DModelControlStyle {
        /// <summary>
        /// Replaces the pie style's target type with the funnel control, which the owner type in
        /// the property accessors below matches.
        /// </summary>
        protected override Type GetTargetType() { return typeof(SimpleFunnel2DModelControl); }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(SimpleFunnel2DModelControl), "Border")]
        public SeriesBorder Border { 
            // Reads the border keyed by SimpleFunnel2DModelControl.BorderProperty and casts it to
            // SeriesBorder.
            get { return (SeriesBorder)GetValue<SeriesBorder>(SimpleFunnel2DModelControl.BorderProperty, typeof(SimpleFunnel2DModelControl)); }
            set { SetValue(SimpleFunnel2DModelControl.BorderProperty, value); } 
        }
        [DXTypedStyleDescription(typeof(SimpleFunnel2DModelControl), "Border")]
        [Category("Presentation")]
        public MarkupExtension Border_Source {
		    // Markup-extension source for the same BorderProperty key used by Border.
		    get { return GetSource_(SimpleFunnel2DModelControl.BorderProperty); }
		    set { SetSource(SimpleFunnel2DModelControl.BorderProperty, value); }
	    }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(SimpleFunnel2DModelControl), "BorderGeometry")]
        public Geometry BorderGeometry { 
            // Geometry-typed property keyed by BorderGeometryProperty; a separate key from Border,
            // so the two are set independently.
            get { return (Geometry)GetValue<Geometry>(SimpleFunnel2DModelControl.BorderGeometryProperty, typeof(SimpleFunnel2DModelControl)); }
            set { SetValue(SimpleFunnel2DModelControl.BorderGeometryProperty, value); } 
        }
        [DXTypedStyleDescription(typeof(SimpleFunnel2DModelControl), "BorderGeometry")]
        [Category("Presentation")]
        public MarkupExtension BorderGeometry_Source {
		    // Source accessor for BorderGeometryProperty.
		    get { return GetSource_(SimpleFunnel2DModelControl.BorderGeometryProperty); }
		    set { SetSource(SimpleFunnel2DModelControl.BorderGeometryProperty, value); }
	    }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(SimpleFunnel2DModelControl), "PointGeometry")]
        public Geometry PointGeometry { 
            // Geometry-typed property keyed by PointGeometryProperty, distinct from
            // BorderGeometryProperty.
            get { return (Geometry)GetValue<Geometry>(SimpleFunnel2DModelControl.PointGeometryProperty, typeof(SimpleFunnel2DModelControl)); }
            set { SetValue(SimpleFunnel2DModelControl.PointGeometryProperty, value); } 
        }
        [DXTypedStyleDescription(typeof(SimpleFunnel2DModelControl), "PointGeometry")]
        [Category("Presentation")]
        public MarkupExtension PointGeometry_Source {
		    // Source accessor for PointGeometryProperty.
		    get { return GetSource_(SimpleFunnel2DModelControl.PointGeometryProperty); }
		    set { SetSource(SimpleFunnel2DModelControl.PointGeometryProperty, value); }
	    }
    }

    /// <summary>
    /// Derives from the pie trigger base, matching the style's inheritance, and repeats the three
    /// funnel properties without "_Source" variants.
    /// </summary>
    public class SimpleFunnel2DModelControlTriggerExtension : PredefinedPie2DModelControlTriggerExtension {
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(SimpleFunnel2DModelControl), "Border")]
        public SeriesBorder Border { 
            // Same BorderProperty key and owner type as the style's Border getter.
            get { return (SeriesBorder)GetValue<SeriesBorder>(SimpleFunnel2DModelControl.BorderProperty, typeof(SimpleFunnel2DModelControl)); }
            set { SetValue(SimpleFunnel2DModelControl.BorderProperty, value); } 
        }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(SimpleFunnel2DModelControl), "BorderGeometry")]
        public Geometry BorderGeometry { 
            // Keyed by BorderGeometryProperty, matching the style's BorderGeometry.
            get { return (Geometry)GetValue<Geometry>(SimpleFunnel2DModelControl.BorderGeometryProperty, typeof(SimpleFunnel2DModelControl)); }
            set { SetValue(SimpleFunnel2DModelControl.BorderGeometryProperty, value); } 
        }
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(SimpleFunnel2DModelControl), "PointGeometry")]
        public Geometry PointGeometry { 
            // Keyed by PointGeometryProperty, matching the style's PointGeometry.
            get { return (Geometry)GetValue<Geometry>(SimpleFunnel2DModelControl.PointGeometryProperty, typeof(SimpleFunnel2DModelControl)); }
            set { SetValue(SimpleFunnel2DModelControl.PointGeometryProperty, value); } 
        }
    }

    /// <summary>
    /// Base style for every marker style below; each marker style derives from it and changes only
    /// the target type.
    /// </summary>
    public class PredefinedMarker2DModelControlStyle : PredefinedModelControlStyle {
        protected override Type GetTargetType() { return typeof(PredefinedMarker2DModelControl); }

    }

    public class PredefinedMarker2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension {
    }

    /// <summary>
    /// First of the marker styles; it inherits everything and only returns its own control type.
    /// </summary>
    public class CircleMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(CircleMarker2DModelControl); }

    }

    /// <summary>
    /// Marker triggers derive from the marker trigger base, mirroring the style hierarchy.
    /// </summary>
    public class CircleMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    public class CrossMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(CrossMarker2DModelControl); }

    }

    public class CrossMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    /// <summary>
    /// Same shape as the other marker styles; only the target control differs.
    /// </summary>
    public class BorderlessSimpleMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(BorderlessSimpleMarker2DModelControl); }

    }

    public class BorderlessSimpleMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    /// <summary>
    /// Only the target type differs from the borderless variant above.
    /// </summary>
    public class SimpleMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(SimpleMarker2DModelControl); }

    }

    public class SimpleMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    public class DollarMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(DollarMarker2DModelControl); }

    }

    public class DollarMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    /// <summary>
    /// Marker style whose only difference from its siblings is the returned control type.
    /// </summary>
    public class PolygonMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(PolygonMarker2DModelControl); }

    }

    public class PolygonMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    public class RingMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(RingMarker2DModelControl); }

    }

    public class RingMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    public class SquareMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(SquareMarker2DModelControl); }

    }

    public class SquareMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    /// <summary>
    /// Same pattern: an inherited property set with a distinct target type.
    /// </summary>
    public class StarMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(StarMarker2DModelControl); }

    }

    public class StarMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    public class TriangleMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(TriangleMarker2DModelControl); }

    }

    public class TriangleMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    /// <summary>
    /// Only the target type separates this style from the triangle style above.
    /// </summary>
    public class InvertedTriangleMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(InvertedTriangleMarker2DModelControl); }

    }

    public class InvertedTriangleMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    public class DiamondMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(DiamondMarker2DModelControl); }

    }

    public class DiamondMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    public class PlusMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(PlusMarker2DModelControl); }

    }

    public class PlusMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    /// <summary>
    /// Last marker style; it follows the same single-override pattern.
    /// </summary>
    public class PentagonMarker2DModelControlStyle : PredefinedMarker2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(PentagonMarker2DModelControl); }

    }

    public class PentagonMarker2DModelControlTriggerExtension : PredefinedMarker2DModelControlTriggerExtension {
    }

    /// <summary>
    /// The pie styles from here on derive from PredefinedPie2DModelControlStyle, the same base the
    /// funnel style uses, but they add no properties.
    /// </summary>
    public class BorderlessFlatPie2DModelControlStyle : PredefinedPie2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(BorderlessFlatPie2DModelControl); }

    }

    public class BorderlessFlatPie2DModelControlTriggerExtension : PredefinedPie2DModelControlTriggerExtension {
    }

    public class GlarePie2DModelControlStyle : PredefinedPie2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(GlarePie2DModelControl); }

    }

    public class GlarePie2DModelControlTriggerExtension : PredefinedPie2DModelControlTriggerExtension {
    }

    public class SimplePie2DModelControlStyle : PredefinedPie2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(SimplePie2DModelControl); }

    }

    public class SimplePie2DModelControlTriggerExtension : PredefinedPie2DModelControlTriggerExtension {
    }

    public class FlatPie2DModelControlStyle : PredefinedPie2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(FlatPie2DModelControl); }

    }

    public class FlatPie2DModelControlTriggerExtension : PredefinedPie2DModelControlTriggerExtension {
    }

    /// <summary>
    /// Only the target type differs from the other predefined pie styles.
    /// </summary>
    public class GlossyPie2DModelControlStyle : PredefinedPie2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(GlossyPie2DModelControl); }

    }

    public class GlossyPie2DModelControlTriggerExtension : PredefinedPie2DModelControlTriggerExtension {
    }

    public class GlassPie2DModelControlStyle : PredefinedPie2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(GlassPie2DModelControl); }

    }

    public class GlassPie2DModelControlTriggerExtension : PredefinedPie2DModelControlTriggerExtension {
    }

    /// <summary>
    /// Last predefined pie style; it inherits all properties and only names its control.
    /// </summary>
    public class CupidPie2DModelControlStyle : PredefinedPie2DModelControlStyle {
        protected override Type GetTargetType() { return typeof(CupidPie2DModelControl); }

    }

    public class CupidPie2DModelControlTriggerExtension : PredefinedPie2DModelControlTriggerExtension {
    }

    /// <summary>
    /// Derives from CustomModelControlStyle rather than the pie base and adds nothing beyond the
    /// target type, unlike the custom stock style.
    /// </summary>
    public class CustomPie2DModelControlStyle : CustomModelControlStyle {
        protected override Type GetTargetType() { return typeof(CustomPie2DModelControl); }

    }

    /// <summary>
    /// Empty trigger counterpart for the custom pie model; all members are inherited from
    /// CustomModelControlTriggerExtension.
    /// </summary>
    public class CustomPie2DModelControlTriggerExtension : CustomModelControlTriggerExtension {
    }

}
