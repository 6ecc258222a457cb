/*
 * Typed style and trigger extension for DiagramShape, built on the diagram-item typed bases so
 * item-level members are inherited and only shape-specific ones are declared here. Each typed
 * getter reads through GetValue with a DiagramShape dependency property and the DiagramShape type,
 * and each setter forwards to SetValue for that property. The style pairs every property with a
 * _Source member that takes a MarkupExtension for the same property. The trigger extension covers
 * the style's five properties and adds EditorBounds and ShapeGeometry, without _Source companions.
 * Category and Browsable attributes only affect how members are grouped or shown in designers and
 * property grids.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Media;
using DevExpress.Diagram.Core;

namespace DevExpress.Xpf.Diagram.TypedStyles
{
    public class DiagramShapeStyle : DiagramItemStyle
    {
        /// <summary>
        /// Names DiagramShape as the target type, replacing the one DiagramItemStyle reports.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(DiagramShape); }
        /// <summary>
        /// Category("Behavior") groups CanChangeParameter under Behavior in a property grid; the
        /// typed member reads and writes CanChangeParameterProperty as a bool.
        /// </summary>
        [Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "CanChangeParameter")]
        public bool CanChangeParameter { get { return this.GetValue<bool>(DiagramShape.CanChangeParameterProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.CanChangeParameterProperty, value); } }
        [Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "CanChangeParameter")]
        public MarkupExtension CanChangeParameter_Source { get { return GetSource_(DiagramShape.CanChangeParameterProperty); } set { SetSource(DiagramShape.CanChangeParameterProperty, value); } }
        /// <summary>
        /// Content is typed as string here, so the typed setter accepts only text; any other value
        /// for ContentProperty would go through Content_Source as a markup extension.
        /// </summary>
        [Category("Common")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "Content")]
        public string Content { get { return this.GetValue<string>(DiagramShape.ContentProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.ContentProperty, value); } }
        [Category("Common")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "Content")]
        public MarkupExtension Content_Source { get { return GetSource_(DiagramShape.ContentProperty); } set { SetSource(DiagramShape.ContentProperty, value); } }
        /// <summary>
        /// ContentBackground carries no Category attribute, unlike its neighbours, so a property
        /// grid places it in its default group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "ContentBackground")]
        public Brush ContentBackground { get { return this.GetValue<Brush>(DiagramShape.ContentBackgroundProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.ContentBackgroundProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "ContentBackground")]
        public MarkupExtension ContentBackground_Source { get { return GetSource_(DiagramShape.ContentBackgroundProperty); } set { SetSource(DiagramShape.ContentBackgroundProperty, value); } }
        /// <summary>
        /// Browsable(false) hides Parameters and its _Source companion from property grids; the
        /// whole DoubleCollection is handed to SetValue as a single value.
        /// </summary>
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "Parameters")]
        public DoubleCollection Parameters { get { return this.GetValue<DoubleCollection>(DiagramShape.ParametersProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.ParametersProperty, value); } }
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "Parameters")]
        public MarkupExtension Parameters_Source { get { return GetSource_(DiagramShape.ParametersProperty); } set { SetSource(DiagramShape.ParametersProperty, value); } }
        /// <summary>
        /// Shape takes a ShapeDescription from DevExpress.Diagram.Core, which is why that namespace
        /// is imported.
        /// </summary>
        [Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "Shape")]
        public ShapeDescription Shape { get { return this.GetValue<ShapeDescription>(DiagramShape.ShapeProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.ShapeProperty, value); } }
        [Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "Shape")]
        public MarkupExtension Shape_Source { get { return GetSource_(DiagramShape.ShapeProperty); } set { SetSource(DiagramShape.ShapeProperty, value); } }
    }
    /// <summary>
    /// Besides the style's properties, this trigger extension also wraps EditorBounds and
    /// ShapeGeometry, which the style does not expose.
    /// </summary>
    public class DiagramShapeTriggerExtension : DiagramItemTriggerExtension
    {
        [Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "CanChangeParameter")]
        public bool CanChangeParameter { get { return this.GetValue<bool>(DiagramShape.CanChangeParameterProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.CanChangeParameterProperty, value); } }
        [Category("Common")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "Content")]
        public string Content { get { return this.GetValue<string>(DiagramShape.ContentProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.ContentProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "ContentBackground")]
        public Brush ContentBackground { get { return this.GetValue<Brush>(DiagramShape.ContentBackgroundProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.ContentBackgroundProperty, value); } }
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "Parameters")]
        public DoubleCollection Parameters { get { return this.GetValue<DoubleCollection>(DiagramShape.ParametersProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.ParametersProperty, value); } }
        [Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "Shape")]
        public ShapeDescription Shape { get { return this.GetValue<ShapeDescription>(DiagramShape.ShapeProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.ShapeProperty, value); } }
        /// <summary>
        /// EditorBounds is a Rect and, like ShapeGeometry below, is hidden from property grids by
        /// Browsable(false).
        /// </summary>
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "EditorBounds")]
        public Rect EditorBounds { get { return this.GetValue<Rect>(DiagramShape.EditorBoundsProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.EditorBoundsProperty, value); } }
        /// <summary>
        /// ShapeGeometry wraps ShapeGeometryProperty with the ShapeGeometry type; only the trigger
        /// extension offers it.
        /// </summary>
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DiagramShape), "ShapeGeometry")]
        public ShapeGeometry ShapeGeometry { get { return this.GetValue<ShapeGeometry>(DiagramShape.ShapeGeometryProperty, typeof(DiagramShape)); } set { SetValue(DiagramShape.ShapeGeometryProperty, value); } }
    }
}
