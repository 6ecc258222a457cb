/*
 * Lets a XAML style set DiagramConnector dependency properties through ordinary strongly typed CLR
 * properties. GetTargetType names DiagramConnector as the class the style applies to, and derived
 * styles can override it. Each connector property appears as a pair. The typed member's getter
 * calls the base GetValue<T> with the dependency property and typeof(DiagramConnector), and its
 * setter calls SetValue. The matching _Source member sends a MarkupExtension through SetSource and
 * reads it back through GetSource_ for the same dependency property. Both members of a pair use
 * the same dependency property key, so they are two ways of addressing one connector property,
 * either by literal value or by extension.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Media;
using System.ComponentModel;
using DevExpress.Diagram.Core;
using DevExpress.Diagram.Core.Native;
using DevExpress.Xpf.Diagram;
using DevExpress.Map;

namespace DevExpress.Xpf.Diagram.TypedStyles {
    public class DiagramConnectorStyle : DiagramItemStyle {
        /// <summary>
        /// Returns the connector class the typed properties below are declared for.
        /// MasterDetailDiagramConnectorStyle overrides it with its own type but keeps these
        /// properties, whose getters still pass typeof(DiagramConnector).
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(DevExpress.Xpf.Diagram.DiagramConnector);
        }
        /// <summary>
        /// ArrowDescription value for BeginArrowProperty, shown under Appearance in property grids.
        /// Like every getter in this class, it passes typeof(DiagramConnector) together with the
        /// property key to GetValue&lt;T&gt;. The setter forwards the value to SetValue unchecked.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginArrow")]
        public DevExpress.Diagram.Core.ArrowDescription BeginArrow {
            get {
                return GetValue<DevExpress.Diagram.Core.ArrowDescription>(DevExpress.Xpf.Diagram.DiagramConnector.BeginArrowProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.BeginArrowProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of BeginArrow. A Binding, StaticResource or DynamicResource
        /// assigned here goes to SetSource for BeginArrowProperty in place of a fixed value, and
        /// the getter asks GetSource_ for the same key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginArrow")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension BeginArrow_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.BeginArrowProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.BeginArrowProperty, value);
            }
        }
        /// <summary>
        /// System.Windows.Size for BeginArrowSizeProperty. In XAML, an attribute such as "10,6" is
        /// converted by WPF's SizeConverter to width 10 and height 6 before this setter passes it
        /// to SetValue.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginArrowSize")]
        public System.Windows.Size BeginArrowSize {
            get {
                return GetValue<System.Windows.Size>(DevExpress.Xpf.Diagram.DiagramConnector.BeginArrowSizeProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.BeginArrowSizeProperty, value);
            }
        }
        /// <summary>
        /// Carries a markup extension for BeginArrowSizeProperty, so the size can come from a
        /// resource or binding instead of a literal. The same key is read back through GetSource_.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginArrowSize")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension BeginArrowSize_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.BeginArrowSizeProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.BeginArrowSizeProperty, value);
            }
        }
        /// <summary>
        /// IDiagramItem value for BeginItemProperty in the Layout group. The getter returns
        /// whatever GetValue&lt;IDiagramItem&gt; yields for that key. The setter forwards the item
        /// reference to SetValue without checks, so a null value is passed on as is.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginItem")]
        public DevExpress.Diagram.Core.IDiagramItem BeginItem {
            get {
                return GetValue<DevExpress.Diagram.Core.IDiagramItem>(DevExpress.Xpf.Diagram.DiagramConnector.BeginItemProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.BeginItemProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension route for BeginItemProperty, handed to SetSource unmodified. An item
        /// instance can be supplied here by a binding rather than written inline.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginItem")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension BeginItem_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.BeginItemProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.BeginItemProperty, value);
            }
        }
        /// <summary>
        /// Integer for BeginItemPointIndexProperty. Nothing here limits the range, so any int,
        /// negatives included, reaches SetValue. XAML text "2" is parsed to 2 by the Int32
        /// converter.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginItemPointIndex")]
        public int BeginItemPointIndex {
            get {
                return GetValue<int>(DevExpress.Xpf.Diagram.DiagramConnector.BeginItemPointIndexProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.BeginItemPointIndexProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension counterpart for BeginItemPointIndexProperty, so the index can be bound
        /// instead of fixed.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginItemPointIndex")]
        public System.Windows.Markup.MarkupExtension BeginItemPointIndex_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.BeginItemPointIndexProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.BeginItemPointIndexProperty, value);
            }
        }
        /// <summary>
        /// Point for BeginPointProperty. XAML text "40,25" becomes a Point with X 40 and Y 25
        /// through WPF's PointConverter before SetValue receives it.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginPoint")]
        public System.Windows.Point BeginPoint {
            get {
                return GetValue<System.Windows.Point>(DevExpress.Xpf.Diagram.DiagramConnector.BeginPointProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.BeginPointProperty, value);
            }
        }
        /// <summary>
        /// Lets BeginPointProperty take a markup extension through SetSource. The getter reads it
        /// back via GetSource_ for the same key.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginPoint")]
        public System.Windows.Markup.MarkupExtension BeginPoint_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.BeginPointProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.BeginPointProperty, value);
            }
        }
        /// <summary>
        /// ConnectorPointRestrictions value for BeginPointRestrictionsProperty, listed under
        /// Behavior. XAML attribute text must name a member of that enum for the standard enum
        /// converter to parse it.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginPointRestrictions")]
        public DevExpress.Diagram.Core.ConnectorPointRestrictions BeginPointRestrictions {
            get {
                return GetValue<DevExpress.Diagram.Core.ConnectorPointRestrictions>(DevExpress.Xpf.Diagram.DiagramConnector.BeginPointRestrictionsProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.BeginPointRestrictionsProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for BeginPointRestrictionsProperty, stored through SetSource
        /// instead of SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginPointRestrictions")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension BeginPointRestrictions_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.BeginPointRestrictionsProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.BeginPointRestrictionsProperty, value);
            }
        }
        /// <summary>
        /// Boolean for CanChangeRouteProperty under Behavior. XAML "True" or "False" is parsed by
        /// the Boolean converter, and the setter forwards the result to SetValue.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "CanChangeRoute")]
        public bool CanChangeRoute {
            get {
                return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramConnector.CanChangeRouteProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.CanChangeRouteProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for CanChangeRouteProperty, so the flag can follow a binding
        /// instead of a fixed value.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "CanChangeRoute")]
        public System.Windows.Markup.MarkupExtension CanChangeRoute_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.CanChangeRouteProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.CanChangeRouteProperty, value);
            }
        }
        /// <summary>
        /// Boolean for CanDragBeginPointProperty. It works the same way as CanChangeRoute, only
        /// with a different dependency property key.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "CanDragBeginPoint")]
        public bool CanDragBeginPoint {
            get {
                return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramConnector.CanDragBeginPointProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.CanDragBeginPointProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for CanDragBeginPointProperty, routed through SetSource and
        /// GetSource_.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "CanDragBeginPoint")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension CanDragBeginPoint_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.CanDragBeginPointProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.CanDragBeginPointProperty, value);
            }
        }
        /// <summary>
        /// Boolean for CanDragEndPointProperty. It is the end-side counterpart of
        /// CanDragBeginPoint.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "CanDragEndPoint")]
        public bool CanDragEndPoint {
            get {
                return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramConnector.CanDragEndPointProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.CanDragEndPointProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for CanDragEndPointProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "CanDragEndPoint")]
        public System.Windows.Markup.MarkupExtension CanDragEndPoint_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.CanDragEndPointProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.CanDragEndPointProperty, value);
            }
        }
        /// <summary>
        /// Typed as string, so through this member the style supplies only text for
        /// ContentProperty. An attribute value reaches SetValue verbatim, and null is forwarded
        /// unchanged.
        /// </summary>
        [System.ComponentModel.Category("Common")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "Content")]
        public string Content {
            get {
                return GetValue<string>(DevExpress.Xpf.Diagram.DiagramConnector.ContentProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.ContentProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for ContentProperty. It is the way to supply content from a
        /// binding or resource rather than a literal string.
        /// </summary>
        [System.ComponentModel.Category("Common")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "Content")]
        public System.Windows.Markup.MarkupExtension Content_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.ContentProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.ContentProperty, value);
            }
        }
        /// <summary>
        /// Brush for ContentBackgroundProperty. XAML color text such as "LightGray" is turned into
        /// a SolidColorBrush by WPF's BrushConverter before it reaches SetValue.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "ContentBackground")]
        public System.Windows.Media.Brush ContentBackground {
            get {
                return GetValue<System.Windows.Media.Brush>(DevExpress.Xpf.Diagram.DiagramConnector.ContentBackgroundProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.ContentBackgroundProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for ContentBackgroundProperty, so the brush can be bound or taken
        /// from a resource.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "ContentBackground")]
        public System.Windows.Markup.MarkupExtension ContentBackground_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.ContentBackgroundProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.ContentBackgroundProperty, value);
            }
        }
        /// <summary>
        /// End-side mirror of BeginArrow, with the same ArrowDescription type and Appearance
        /// category but keyed by EndArrowProperty.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndArrow")]
        public DevExpress.Diagram.Core.ArrowDescription EndArrow {
            get {
                return GetValue<DevExpress.Diagram.Core.ArrowDescription>(DevExpress.Xpf.Diagram.DiagramConnector.EndArrowProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.EndArrowProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for EndArrowProperty, stored through SetSource.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndArrow")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension EndArrow_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.EndArrowProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.EndArrowProperty, value);
            }
        }
        /// <summary>
        /// Size for EndArrowSizeProperty. The XAML text "8,8" converts to a Size of width 8 and
        /// height 8 before SetValue.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndArrowSize")]
        public System.Windows.Size EndArrowSize {
            get {
                return GetValue<System.Windows.Size>(DevExpress.Xpf.Diagram.DiagramConnector.EndArrowSizeProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.EndArrowSizeProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for EndArrowSizeProperty.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndArrowSize")]
        public System.Windows.Markup.MarkupExtension EndArrowSize_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.EndArrowSizeProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.EndArrowSizeProperty, value);
            }
        }
        /// <summary>
        /// IDiagramItem for EndItemProperty. Like BeginItem, the reference, null included, goes to
        /// SetValue without checks.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndItem")]
        public DevExpress.Diagram.Core.IDiagramItem EndItem {
            get {
                return GetValue<DevExpress.Diagram.Core.IDiagramItem>(DevExpress.Xpf.Diagram.DiagramConnector.EndItemProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.EndItemProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for EndItemProperty, passed to SetSource unmodified.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndItem")]
        public System.Windows.Markup.MarkupExtension EndItem_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.EndItemProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.EndItemProperty, value);
            }
        }
        /// <summary>
        /// Integer for EndItemPointIndexProperty. No range is enforced here, so any int reaches
        /// SetValue.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndItemPointIndex")]
        public int EndItemPointIndex {
            get {
                return GetValue<int>(DevExpress.Xpf.Diagram.DiagramConnector.EndItemPointIndexProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.EndItemPointIndexProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for EndItemPointIndexProperty.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndItemPointIndex")]
        public System.Windows.Markup.MarkupExtension EndItemPointIndex_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.EndItemPointIndexProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.EndItemPointIndexProperty, value);
            }
        }
        /// <summary>
        /// Point for EndPointProperty. The XAML text "120,60" parses to X 120 and Y 60 through
        /// PointConverter.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndPoint")]
        public System.Windows.Point EndPoint {
            get {
                return GetValue<System.Windows.Point>(DevExpress.Xpf.Diagram.DiagramConnector.EndPointProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.EndPointProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for EndPointProperty, read back with GetSource_.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndPoint")]
        public System.Windows.Markup.MarkupExtension EndPoint_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.EndPointProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.EndPointProperty, value);
            }
        }
        /// <summary>
        /// ConnectorPointRestrictions for EndPointRestrictionsProperty under Behavior. XAML text
        /// must name an enum member.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndPointRestrictions")]
        public DevExpress.Diagram.Core.ConnectorPointRestrictions EndPointRestrictions {
            get {
                return GetValue<DevExpress.Diagram.Core.ConnectorPointRestrictions>(DevExpress.Xpf.Diagram.DiagramConnector.EndPointRestrictionsProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.EndPointRestrictionsProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for EndPointRestrictionsProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndPointRestrictions")]
        public System.Windows.Markup.MarkupExtension EndPointRestrictions_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.EndPointRestrictionsProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.EndPointRestrictionsProperty, value);
            }
        }
        /// <summary>
        /// DiagramPointCollection for PointsProperty. Browsable(false) keeps it out of property
        /// grids and designers, although XAML can still assign it. The collection object itself is
        /// what the setter hands to SetValue.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "Points")]
        public DevExpress.Diagram.Core.DiagramPointCollection Points {
            get {
                return GetValue<DevExpress.Diagram.Core.DiagramPointCollection>(DevExpress.Xpf.Diagram.DiagramConnector.PointsProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.PointsProperty, value);
            }
        }
        /// <summary>
        /// Also hidden by Browsable(false). It accepts a markup extension for PointsProperty
        /// through SetSource.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "Points")]
        public System.Windows.Markup.MarkupExtension Points_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.PointsProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.PointsProperty, value);
            }
        }
        /// <summary>
        /// ConnectorType for TypeProperty in the Layout group. XAML text must name one of that
        /// enum's members for the enum converter to parse it.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "Type")]
        public DevExpress.Diagram.Core.ConnectorType Type {
            get {
                return GetValue<DevExpress.Diagram.Core.ConnectorType>(DevExpress.Xpf.Diagram.DiagramConnector.TypeProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.TypeProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form for TypeProperty, and the last of the pairs. Its getter and setter
        /// both use TypeProperty as the key.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "Type")]
        public System.Windows.Markup.MarkupExtension Type_Source {
            get {
                return GetSource_(DevExpress.Xpf.Diagram.DiagramConnector.TypeProperty);
            }
            set {
                SetSource(DevExpress.Xpf.Diagram.DiagramConnector.TypeProperty, value);
            }
        }
    }
}
