/*
 * Strongly typed properties for a trigger aimed at DiagramConnector, so XAML can give connector
 * property values on the trigger as attributes. Every getter calls the base GetValue<T> with a
 * connector dependency property and typeof(DiagramConnector). Every setter calls SetValue with the
 * same property. The set matches DiagramConnectorStyle's typed properties plus TextPosition, and
 * carries no _Source counterparts, so each value is given in its declared type.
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
    public class DiagramConnectorTriggerExtension : DiagramItemTriggerExtension {
        /// <summary>
        /// ArrowDescription for BeginArrowProperty, under Appearance. The getter returns what
        /// GetValue&lt;T&gt; yields for that key, and the setter forwards unchecked.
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
        /// Size for BeginArrowSizeProperty. XAML "10,6" is converted by SizeConverter to width 10
        /// and height 6 before SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginArrowSize")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Size BeginArrowSize {
            get {
                return GetValue<System.Windows.Size>(DevExpress.Xpf.Diagram.DiagramConnector.BeginArrowSizeProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.BeginArrowSizeProperty, value);
            }
        }
        /// <summary>
        /// IDiagramItem for BeginItemProperty. Any reference, including null, goes to SetValue
        /// unchanged.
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
        /// Integer for BeginItemPointIndexProperty. No range check happens in this member.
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
        /// Point for BeginPointProperty. XAML "40,25" becomes X 40 and Y 25 via PointConverter.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "BeginPoint")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Point BeginPoint {
            get {
                return GetValue<System.Windows.Point>(DevExpress.Xpf.Diagram.DiagramConnector.BeginPointProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.BeginPointProperty, value);
            }
        }
        /// <summary>
        /// ConnectorPointRestrictions for BeginPointRestrictionsProperty. XAML text must name a
        /// member of the enum.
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
        /// Boolean for CanChangeRouteProperty, parsed from "True" or "False" in XAML.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "CanChangeRoute")]
        [System.ComponentModel.Category("Behavior")]
        public bool CanChangeRoute {
            get {
                return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramConnector.CanChangeRouteProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.CanChangeRouteProperty, value);
            }
        }
        /// <summary>
        /// Boolean for CanDragBeginPointProperty under Behavior, forwarded to SetValue as is.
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
        /// Boolean for CanDragEndPointProperty, the end-side twin of CanDragBeginPoint.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "CanDragEndPoint")]
        [System.ComponentModel.Category("Behavior")]
        public bool CanDragEndPoint {
            get {
                return GetValue<bool>(DevExpress.Xpf.Diagram.DiagramConnector.CanDragEndPointProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.CanDragEndPointProperty, value);
            }
        }
        /// <summary>
        /// String for ContentProperty, so this trigger member supplies text only. Null is passed on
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
        /// Brush for ContentBackgroundProperty. XAML color names become a SolidColorBrush through
        /// BrushConverter.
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
        /// ArrowDescription for EndArrowProperty, mirroring BeginArrow on the other end.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndArrow")]
        [System.ComponentModel.Category("Appearance")]
        public DevExpress.Diagram.Core.ArrowDescription EndArrow {
            get {
                return GetValue<DevExpress.Diagram.Core.ArrowDescription>(DevExpress.Xpf.Diagram.DiagramConnector.EndArrowProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.EndArrowProperty, value);
            }
        }
        /// <summary>
        /// Size for EndArrowSizeProperty. XAML "8,8" yields width 8 and height 8.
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
        /// IDiagramItem for EndItemProperty, forwarded without checks.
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
        /// Integer for EndItemPointIndexProperty. Any int value reaches SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "EndItemPointIndex")]
        [System.ComponentModel.Category("Layout")]
        public int EndItemPointIndex {
            get {
                return GetValue<int>(DevExpress.Xpf.Diagram.DiagramConnector.EndItemPointIndexProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.EndItemPointIndexProperty, value);
            }
        }
        /// <summary>
        /// Point for EndPointProperty, parsed from "x,y" text by PointConverter.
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
        /// ConnectorPointRestrictions for EndPointRestrictionsProperty under Behavior.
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
        /// DiagramPointCollection for PointsProperty. Browsable(false) hides it from property
        /// grids, and it has no Category attribute. The whole collection object goes to SetValue.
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
        /// ConnectorType for TypeProperty in the Layout group. XAML text must name an enum member.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "Type")]
        [System.ComponentModel.Category("Layout")]
        public DevExpress.Diagram.Core.ConnectorType Type {
            get {
                return GetValue<DevExpress.Diagram.Core.ConnectorType>(DevExpress.Xpf.Diagram.DiagramConnector.TypeProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.TypeProperty, value);
            }
        }
        /// <summary>
        /// Point for TextPositionProperty, a property the style class does not declare. It has no
        /// Category attribute, so category-grouping property grids treat it as uncategorized. XAML
        /// "0.5,0.5" parses to X 0.5 and Y 0.5.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramConnector), "TextPosition")]
        public System.Windows.Point TextPosition {
            get {
                return GetValue<System.Windows.Point>(DevExpress.Xpf.Diagram.DiagramConnector.TextPositionProperty, typeof(DevExpress.Xpf.Diagram.DiagramConnector));
            }
            set {
                SetValue(DevExpress.Xpf.Diagram.DiagramConnector.TextPositionProperty, value);
            }
        }
    }
}
