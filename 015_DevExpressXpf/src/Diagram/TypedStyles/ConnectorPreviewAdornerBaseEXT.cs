/*
 * Typed style and trigger classes let XAML set properties of the diagram's connector preview
 * adorners and its connector point items control through strongly typed CLR properties. Each
 * trigger property forwards its getter to GetValue and its setter to SetValue, keyed by the
 * matching dependency property, so no value is kept in a field of these classes. The style classes
 * add no members; each only overrides GetTargetType to name the concrete control it styles. The
 * drag and move-point trigger extensions inherit every property from the shared base extension
 * unchanged.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Shapes;
using System.Windows.Markup;
using System.Windows.Interactivity;
#pragma warning disable 612,618
#pragma warning disable 1591

using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Media;

namespace DevExpress.Xpf.Diagram.TypedStyles {
    #region ConnectorPreviewAdornerBaseTriggerExtension
    /// <summary>
    /// Base trigger extension for both connector preview adorners. All eight properties pass
    /// ConnectorPreviewAdornerBase as the owner type to GetValue, so the derived drag and
    /// move-point extensions read through these same base dependency properties.
    /// </summary>
    public class ConnectorPreviewAdornerBaseTriggerExtension : ControlTriggerExtension {
        
        [DXTypedStyleDescription(typeof(ConnectorPreviewAdornerBase), "Stroke")]
        public System.Windows.Media.Brush Stroke {
            // The getter asks GetValue for a Brush keyed by StrokeProperty, and the setter stores
            // under that same key, so both directions address one adorner property.
            get { return GetValue<System.Windows.Media.Brush>(ConnectorPreviewAdornerBase.StrokeProperty, typeof(ConnectorPreviewAdornerBase)); }
            set { SetValue(ConnectorPreviewAdornerBase.StrokeProperty, value); }
        }
        
        [DXTypedStyleDescription(typeof(ConnectorPreviewAdornerBase), "StrokeThickness")]
        public Double StrokeThickness {
            get { return GetValue<Double>(ConnectorPreviewAdornerBase.StrokeThicknessProperty, typeof(ConnectorPreviewAdornerBase)); }
            set { SetValue(ConnectorPreviewAdornerBase.StrokeThicknessProperty, value); }
        }
        
        [DXTypedStyleDescription(typeof(ConnectorPreviewAdornerBase), "Content")]
        public System.String Content {
            // Content is exposed as a string here, so this extension accepts only text for
            // ContentProperty.
            get { return GetValue<System.String>(ConnectorPreviewAdornerBase.ContentProperty, typeof(ConnectorPreviewAdornerBase)); }
            set { SetValue(ConnectorPreviewAdornerBase.ContentProperty, value); }
        }
        
        [DXTypedStyleDescription(typeof(ConnectorPreviewAdornerBase), "ContentBackground")]
        public System.Windows.Media.Brush ContentBackground {
            get { return GetValue<System.Windows.Media.Brush>(ConnectorPreviewAdornerBase.ContentBackgroundProperty, typeof(ConnectorPreviewAdornerBase)); }
            set { SetValue(ConnectorPreviewAdornerBase.ContentBackgroundProperty, value); }
        }
        
        [DXTypedStyleDescription(typeof(ConnectorPreviewAdornerBase), "ContentPosition")]
        public Point ContentPosition {
            // Point is a value type, so the getter hands back a copy; editing X or Y on that copy
            // does not reach SetValue, and a whole Point must be assigned through the setter.
            get { return GetValue<Point>(ConnectorPreviewAdornerBase.ContentPositionProperty, typeof(ConnectorPreviewAdornerBase)); }
            set { SetValue(ConnectorPreviewAdornerBase.ContentPositionProperty, value); }
        }
        
        [DXTypedStyleDescription(typeof(ConnectorPreviewAdornerBase), "Shape")]
        public DevExpress.Diagram.Core.ShapeGeometry Shape {
            get { return GetValue<DevExpress.Diagram.Core.ShapeGeometry>(ConnectorPreviewAdornerBase.ShapeProperty, typeof(ConnectorPreviewAdornerBase)); }
            set { SetValue(ConnectorPreviewAdornerBase.ShapeProperty, value); }
        }
        
        [DXTypedStyleDescription(typeof(ConnectorPreviewAdornerBase), "StrokeDashArray")]
        public System.Windows.Media.DoubleCollection StrokeDashArray {
            // Takes the WPF dash pattern form: alternating dash and gap lengths, measured in
            // multiples of the stroke thickness.
            get { return GetValue<System.Windows.Media.DoubleCollection>(ConnectorPreviewAdornerBase.StrokeDashArrayProperty, typeof(ConnectorPreviewAdornerBase)); }
            set { SetValue(ConnectorPreviewAdornerBase.StrokeDashArrayProperty, value); }
        }
        
        [DXTypedStyleDescription(typeof(ConnectorPreviewAdornerBase), "TextDecorations")]
        public TextDecorationCollection TextDecorations {
            get { return GetValue<TextDecorationCollection>(ConnectorPreviewAdornerBase.TextDecorationsProperty, typeof(ConnectorPreviewAdornerBase)); }
            set { SetValue(ConnectorPreviewAdornerBase.TextDecorationsProperty, value); }
        }
    }
    #endregion
}
namespace DevExpress.Xpf.Diagram.TypedStyles {
    #region ConnectorDragPreviewAdornerStyle
    /// <summary>
    /// Targets ConnectorDragPreviewAdorner. Its settable properties come from
    /// ConnectorPreviewAdornerBaseStyle, and only GetTargetType changes, so the style applies to
    /// this concrete adorner.
    /// </summary>
    public class ConnectorDragPreviewAdornerStyle : ConnectorPreviewAdornerBaseStyle {
        protected override Type GetTargetType() { return typeof(ConnectorDragPreviewAdorner); }
    }
    #endregion
}
namespace DevExpress.Xpf.Diagram.TypedStyles {
    #region ConnectorDragPreviewAdornerTriggerExtension
    /// <summary>
    /// Adds nothing to the base extension, so triggers for the drag preview offer the same eight
    /// properties, keyed by the base adorner's dependency properties.
    /// </summary>
    public class ConnectorDragPreviewAdornerTriggerExtension : ConnectorPreviewAdornerBaseTriggerExtension {
    }
    #endregion
}
namespace DevExpress.Xpf.Diagram.TypedStyles {
    #region ConnectorMovePointPreviewAdornerStyle
    /// <summary>
    /// Same pattern as the drag preview style, with GetTargetType naming
    /// ConnectorMovePointPreviewAdorner.
    /// </summary>
    public class ConnectorMovePointPreviewAdornerStyle : ConnectorPreviewAdornerBaseStyle {
        protected override Type GetTargetType() { return typeof(ConnectorMovePointPreviewAdorner); }
    }
    #endregion
}
namespace DevExpress.Xpf.Diagram.TypedStyles {
    #region ConnectorMovePointPreviewAdornerTriggerExtension
    /// <summary>
    /// Inherits all eight base properties with no additions.
    /// </summary>
    public class ConnectorMovePointPreviewAdornerTriggerExtension : ConnectorPreviewAdornerBaseTriggerExtension {
    }
    #endregion
}
namespace DevExpress.Xpf.Diagram.TypedStyles {
    #region ConnectorPointItemsControlStyle
    /// <summary>
    /// Derives from ScaleItemsControlStyle, so ConnectorPointItemsControl is styled with the scale
    /// items control's properties.
    /// </summary>
    public class ConnectorPointItemsControlStyle : ScaleItemsControlStyle {
        protected override Type GetTargetType() { return typeof(ConnectorPointItemsControl); }
    }
    #endregion
}
namespace DevExpress.Xpf.Diagram.TypedStyles {
    #region ConnectorPointItemsControlTriggerExtension
    /// <summary>
    /// Inherits the scale items control's trigger properties and adds none.
    /// </summary>
    public class ConnectorPointItemsControlTriggerExtension : ScaleItemsControlTriggerExtension {
    }
    #endregion
}
