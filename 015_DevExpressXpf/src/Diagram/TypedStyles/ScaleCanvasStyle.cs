/*
 * Typed style and trigger extension for ScaleCanvas, built on the panel typed bases and covering
 * its Scale and Position properties. Getters read through GetValue with a ScaleCanvas dependency
 * property and the ScaleCanvas type, setters forward to SetValue, and the style adds a
 * MarkupExtension-typed _Source member for each property.
 */
using System;
using System.Windows.Markup;

namespace DevExpress.Xpf.Diagram.TypedStyles
{
    public class ScaleCanvasStyle : System.Windows.Controls.TypedStyles.PanelStyle
    {
        /// <summary>
        /// Names ScaleCanvas as the target type, replacing the one PanelStyle reports.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(ScaleCanvas); }
        /// <summary>
        /// Scale is forwarded as a raw double; this wrapper does not check for zero or negative
        /// values.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ScaleCanvas), "Scale")]
        public double Scale { get { return this.GetValue<double>(ScaleCanvas.ScaleProperty, typeof(ScaleCanvas)); } set { SetValue(ScaleCanvas.ScaleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ScaleCanvas), "Scale")]
        public MarkupExtension Scale_Source { get { return GetSource_(ScaleCanvas.ScaleProperty); } set { SetSource(ScaleCanvas.ScaleProperty, value); } }
        /// <summary>
        /// Position is spelled out as System.Windows.Point because this file imports only System
        /// and System.Windows.Markup.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ScaleCanvas), "Position")]
        public System.Windows.Point Position { get { return this.GetValue<System.Windows.Point>(ScaleCanvas.PositionProperty, typeof(ScaleCanvas)); } set { SetValue(ScaleCanvas.PositionProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ScaleCanvas), "Position")]
        public MarkupExtension Position_Source { get { return GetSource_(ScaleCanvas.PositionProperty); } set { SetSource(ScaleCanvas.PositionProperty, value); } }
    }
    /// <summary>
    /// The trigger extension exposes Scale and Position without _Source companions.
    /// </summary>
    public class ScaleCanvasTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension
    {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ScaleCanvas), "Scale")]
        public double Scale { get { return this.GetValue<double>(ScaleCanvas.ScaleProperty, typeof(ScaleCanvas)); } set { SetValue(ScaleCanvas.ScaleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ScaleCanvas), "Position")]
        public System.Windows.Point Position { get { return this.GetValue<System.Windows.Point>(ScaleCanvas.PositionProperty, typeof(ScaleCanvas)); } set { SetValue(ScaleCanvas.PositionProperty, value); } }
    }
}
