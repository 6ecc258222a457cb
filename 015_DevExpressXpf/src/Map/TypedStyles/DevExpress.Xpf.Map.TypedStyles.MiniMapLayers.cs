/*
 * Typed styles and trigger extensions for mini-map layers, in a hierarchy that mirrors the layers:
 * a base style for MiniMapLayerBase, then tile and vector layer styles derived from it. Each style
 * overrides GetTargetType to name the layer it applies to. Each typed property reads and writes
 * that layer's own dependency property through the base class's GetValue and SetValue helpers.
 * Style properties come in pairs: a typed value, and a _Source variant that takes a markup
 * extension for the same dependency property. Trigger extensions expose only the typed values.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using DevExpress.Xpf.Core;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using System.Windows.Media;
    using System;
    using DevExpress.Xpf.TypedStyles;
    /// <summary>
    /// Root of the mini-map layer styles. The derived styles override GetTargetType again, so only
    /// instances of this class itself target MiniMapLayerBase.
    /// </summary>
    public class MiniMapLayerBaseStyle : MapElementStyle {
        protected override System.Type GetTargetType() { return typeof(MiniMapLayerBase); }
    }
    /// <summary>
    /// Adds nothing to the map-element trigger; it gives the tile and vector trigger extensions a
    /// shared mini-map base.
    /// </summary>
    public class MiniMapLayerBaseTriggerExtension : MapElementTriggerExtension {
    }
    /// <summary>
    /// Targets MiniMapImageTilesLayer and inherits whatever the base layer styles declare.
    /// </summary>
    public class MiniMapImageTilesLayerStyle : MiniMapLayerBaseStyle {
        protected override System.Type GetTargetType() { return typeof(MiniMapImageTilesLayer); }
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapImageTilesLayer), "DataProvider")]
        public MapDataProviderBase DataProvider {
            // Passing the owner type next to DataProviderProperty ties the read to the layer class
            // that declares it; the trigger below uses the same pair.
            get { return GetValue<MapDataProviderBase>(MiniMapImageTilesLayer.DataProviderProperty, typeof(MiniMapImageTilesLayer)); }
            set { SetValue(MiniMapImageTilesLayer.DataProviderProperty, value); }
        }
        /// <summary>
        /// Writes the same DataProviderProperty as DataProvider but takes a markup extension
        /// instead of a provider instance, so the two are alternative ways to set one value.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapImageTilesLayer), "DataProvider")]
        public MarkupExtension DataProvider_Source {
            get { return GetSource_(MiniMapImageTilesLayer.DataProviderProperty); }
            set { SetSource(MiniMapImageTilesLayer.DataProviderProperty, value); }
        }
    }
    /// <summary>
    /// Lets a trigger use DataProvider. Unlike the style, it has no _Source form, so only a
    /// concrete provider can be given here.
    /// </summary>
    public class MiniMapImageTilesLayerTriggerExtension : MiniMapLayerBaseTriggerExtension {
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapImageTilesLayer), "DataProvider")]
        public MapDataProviderBase DataProvider {
            get { return GetValue<MapDataProviderBase>(MiniMapImageTilesLayer.DataProviderProperty, typeof(MiniMapImageTilesLayer)); }
            set { SetValue(MiniMapImageTilesLayer.DataProviderProperty, value); }
        }
    }
    /// <summary>
    /// Styles MiniMapVectorLayer: its data adapter, plus the fill, stroke and stroke style used for
    /// shapes, each as a typed value and as a markup-extension source.
    /// </summary>
    public class MiniMapVectorLayerStyle : MiniMapLayerBaseStyle {
        protected override System.Type GetTargetType() { return typeof(MiniMapVectorLayer); }
        /// <summary>
        /// Data goes under the Data category and the three shape properties under Appearance, which
        /// groups them in designer property grids.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "Data")]
        [System.ComponentModel.Category("Data")]
        public MapDataAdapterBase Data {
            get { return GetValue<MapDataAdapterBase>(MiniMapVectorLayer.DataProperty, typeof(MiniMapVectorLayer)); }
            set { SetValue(MiniMapVectorLayer.DataProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "Data")]
        [System.ComponentModel.Category("Data")]
        public MarkupExtension Data_Source {
            // Goes through GetSource_ and SetSource on DataProperty, the same key that Data uses
            // with GetValue and SetValue.
            get { return GetSource_(MiniMapVectorLayer.DataProperty); }
            set { SetSource(MiniMapVectorLayer.DataProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "ShapeFill")]
        [System.ComponentModel.Category("Appearance")]
        public Brush ShapeFill {
            // ShapeFill, ShapeStroke and ShapeStrokeStyle all follow one pattern: a typed accessor
            // keyed by the matching MiniMapVectorLayer property, with the layer type as owner.
            get { return GetValue<Brush>(MiniMapVectorLayer.ShapeFillProperty, typeof(MiniMapVectorLayer)); }
            set { SetValue(MiniMapVectorLayer.ShapeFillProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "ShapeFill")]
        [System.ComponentModel.Category("Appearance")]
        public MarkupExtension ShapeFill_Source {
            get { return GetSource_(MiniMapVectorLayer.ShapeFillProperty); }
            set { SetSource(MiniMapVectorLayer.ShapeFillProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "ShapeStroke")]
        [System.ComponentModel.Category("Appearance")]
        public Brush ShapeStroke {
            get { return GetValue<Brush>(MiniMapVectorLayer.ShapeStrokeProperty, typeof(MiniMapVectorLayer)); }
            set { SetValue(MiniMapVectorLayer.ShapeStrokeProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "ShapeStroke")]
        [System.ComponentModel.Category("Appearance")]
        public MarkupExtension ShapeStroke_Source {
            get { return GetSource_(MiniMapVectorLayer.ShapeStrokeProperty); }
            set { SetSource(MiniMapVectorLayer.ShapeStrokeProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "ShapeStrokeStyle")]
        [System.ComponentModel.Category("Appearance")]
        public StrokeStyle ShapeStrokeStyle {
            get { return GetValue<StrokeStyle>(MiniMapVectorLayer.ShapeStrokeStyleProperty, typeof(MiniMapVectorLayer)); }
            set { SetValue(MiniMapVectorLayer.ShapeStrokeStyleProperty, value); }
        }
        /// <summary>
        /// Markup-extension counterpart of ShapeStrokeStyle, writing the same
        /// ShapeStrokeStyleProperty.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "ShapeStrokeStyle")]
        [System.ComponentModel.Category("Appearance")]
        public MarkupExtension ShapeStrokeStyle_Source {
            get { return GetSource_(MiniMapVectorLayer.ShapeStrokeStyleProperty); }
            set { SetSource(MiniMapVectorLayer.ShapeStrokeStyleProperty, value); }
        }
    }
    /// <summary>
    /// Mirrors the style's four typed vector-layer properties for use in triggers, without _Source
    /// forms. Keep the property identifiers in step with MiniMapVectorLayerStyle so that a trigger
    /// and a style address the same layer property.
    /// </summary>
    public class MiniMapVectorLayerTriggerExtension : MiniMapLayerBaseTriggerExtension {
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "Data")]
        [System.ComponentModel.Category("Data")]
        public MapDataAdapterBase Data {
            get { return GetValue<MapDataAdapterBase>(MiniMapVectorLayer.DataProperty, typeof(MiniMapVectorLayer)); }
            set { SetValue(MiniMapVectorLayer.DataProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "ShapeFill")]
        [System.ComponentModel.Category("Appearance")]
        public Brush ShapeFill {
            get { return GetValue<Brush>(MiniMapVectorLayer.ShapeFillProperty, typeof(MiniMapVectorLayer)); }
            set { SetValue(MiniMapVectorLayer.ShapeFillProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "ShapeStroke")]
        [System.ComponentModel.Category("Appearance")]
        public Brush ShapeStroke {
            get { return GetValue<Brush>(MiniMapVectorLayer.ShapeStrokeProperty, typeof(MiniMapVectorLayer)); }
            set { SetValue(MiniMapVectorLayer.ShapeStrokeProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapVectorLayer), "ShapeStrokeStyle")]
        [System.ComponentModel.Category("Appearance")]
        public StrokeStyle ShapeStrokeStyle {
            // Uses the same ShapeStrokeStyleProperty key as the style's ShapeStrokeStyle, with
            // MiniMapVectorLayer passed as owner.
            get { return GetValue<StrokeStyle>(MiniMapVectorLayer.ShapeStrokeStyleProperty, typeof(MiniMapVectorLayer)); }
            set { SetValue(MiniMapVectorLayer.ShapeStrokeStyleProperty, value); }
        }
    }
}
