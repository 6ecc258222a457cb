/*
 * Builds a two-level hierarchy of typed styles and triggers for marker controls.
 * MarkerBubbleControlBaseStyle targets MarkerBubbleControlBase and wraps its ShapeStyle dependency
 * property, with a _Source twin for MarkupExtension values; the matching trigger extension wraps
 * ShapeStyle only. Each of the thirteen concrete marker styles, from square through custom,
 * derives from that base and overrides GetTargetType to name its own control. As a result each
 * inherits ShapeStyle without redeclaring it. The concrete trigger extensions likewise inherit the
 * base trigger's ShapeStyle and add nothing.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
namespace DevExpress.Xpf.Map.TypedStyles {
    /// <summary>
    /// Base for all thirteen marker styles below. Because they inherit ShapeStyle from here,
    /// changing its getter or setter changes every marker style at once.
    /// </summary>
    public class MarkerBubbleControlBaseStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(MarkerBubbleControlBase);
        }
        /// <summary>
        /// ShapeStyle is a nested System.Windows.Style stored on ShapeStyleProperty. The getter
        /// always passes MarkerBubbleControlBase as owner type, even when the style in use is a
        /// derived marker style such as the square one.
        /// </summary>
        [DXTypedStyleDescription(typeof(MarkerBubbleControlBase), "ShapeStyle")]
        public System.Windows.Style ShapeStyle {
            get { return GetValue<System.Windows.Style>(MarkerBubbleControlBase.ShapeStyleProperty, typeof(MarkerBubbleControlBase)); }
            set {SetValue(MarkerBubbleControlBase.ShapeStyleProperty, value); }
        }
        /// <summary>
        /// MarkupExtension twin of ShapeStyle. Both members address ShapeStyleProperty, so they
        /// describe one property in two forms.
        /// </summary>
        [DXTypedStyleDescription(typeof(MarkerBubbleControlBase), "ShapeStyle")]
        public System.Windows.Markup.MarkupExtension ShapeStyle_Source {
            get { return GetSource_(MarkerBubbleControlBase.ShapeStyleProperty); }
            set { SetSource(MarkerBubbleControlBase.ShapeStyleProperty, value); }
        }
    }
    /// <summary>
    /// Trigger base declaring ShapeStyle only, inherited by every concrete marker trigger extension
    /// below.
    /// </summary>
    public class MarkerBubbleControlBaseTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(MarkerBubbleControlBase), "ShapeStyle")]
        public System.Windows.Style ShapeStyle {
            get { return GetValue<System.Windows.Style>(MarkerBubbleControlBase.ShapeStyleProperty, typeof(MarkerBubbleControlBase)); }
            set {SetValue(MarkerBubbleControlBase.ShapeStyleProperty, value); }
        }
    }
    /// <summary>
    /// The only override is GetTargetType, so SquareMarkerModelControl gets ShapeStyle and
    /// ShapeStyle_Source from the base. The remaining marker pairs follow this same pattern, each
    /// with its own control type.
    /// </summary>
    public class SquareMarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(SquareMarkerModelControl);
        }
    }
    /// <summary>
    /// Empty subclass: triggers for square markers expose exactly the ShapeStyle member inherited
    /// from the base trigger.
    /// </summary>
    public class SquareMarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class DiamondMarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(DiamondMarkerModelControl);
        }
    }
    public class DiamondMarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class TriangleMarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(TriangleMarkerModelControl);
        }
    }
    public class TriangleMarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class InvertedTriangleMarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(InvertedTriangleMarkerModelControl);
        }
    }
    public class InvertedTriangleMarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class CircleMarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(CircleMarkerModelControl);
        }
    }
    public class CircleMarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class PlusMarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(PlusMarkerModelControl);
        }
    }
    public class PlusMarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class CrossMarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(CrossMarkerModelControl);
        }
    }
    public class CrossMarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class Star5MarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(Star5MarkerModelControl);
        }
    }
    public class Star5MarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class Star6MarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(Star6MarkerModelControl);
        }
    }
    public class Star6MarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class Star8MarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(Star8MarkerModelControl);
        }
    }
    public class Star8MarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class PentagonMarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(PentagonMarkerModelControl);
        }
    }
    public class PentagonMarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    public class HexagonMarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(HexagonMarkerModelControl);
        }
    }
    public class HexagonMarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
    /// <summary>
    /// The custom marker style follows the same pattern as the fixed shapes. Nothing in it
    /// distinguishes a custom marker beyond its target type.
    /// </summary>
    public class CustomMarkerModelControlStyle : MarkerBubbleControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(CustomMarkerModelControl);
        }
    }
    public class CustomMarkerModelControlTriggerExtension : MarkerBubbleControlBaseTriggerExtension {
    }
}
