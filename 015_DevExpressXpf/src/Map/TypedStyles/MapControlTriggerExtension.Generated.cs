/*
 * Trigger extension for MapControl that exposes the control's dependency properties as typed CLR
 * properties. Each getter calls GetValue with the MapControl dependency property and
 * typeof(MapControl), and each setter calls SetValue with the same property. It derives from
 * ControlTriggerExtension, so control-level properties come from there. There are no _Source
 * members, so every entry takes a direct value of its own type. System.ComponentModel Category
 * attributes group most members for property grids, but several members carry none.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using System.ComponentModel;
    using System;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;

    /// <summary>
    /// Declares no fields, so every property value here is read and written only through the
    /// inherited GetValue and SetValue calls.
    /// </summary>
    public class MapControlTriggerExtension : ControlTriggerExtension {
        
        /// <summary>
        /// The description attribute pairs typeof(MapControl) with a name string. For every member
        /// in this class, that string matches the CLR property name.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "CacheOptions")]
        [System.ComponentModel.Category("Behavior")]
        public DevExpress.Xpf.Map.CacheOptions CacheOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.CacheOptions>(MapControl.CacheOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.CacheOptionsProperty, value);
            }
        }

        /// <summary>
        /// CenterPoint uses CoordPoint from DevExpress.Map rather than DevExpress.Xpf.Map. The
        /// value goes to SetValue as given, with no conversion in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "CenterPoint")]
        [System.ComponentModel.Category("Behavior")]
        public DevExpress.Map.CoordPoint CenterPoint {
            get {
				return GetValue<DevExpress.Map.CoordPoint>(MapControl.CenterPointProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.CenterPointProperty, value);
            }
        }

        /// <summary>
        /// Grouped under Presentation, as are ScalePanelOptions, ScrollButtonsOptions,
        /// SearchPanelOptions, ZoomRegionTemplate and ZoomTrackbarOptions.
        /// ActualCoordinatesPanelOptions uses the same type but a separate dependency property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "CoordinatesPanelOptions")]
        [System.ComponentModel.Category("Presentation")]
        public DevExpress.Xpf.Map.CoordinatesPanelOptions CoordinatesPanelOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.CoordinatesPanelOptions>(MapControl.CoordinatesPanelOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.CoordinatesPanelOptionsProperty, value);
            }
        }

        /// <summary>
        /// Takes a MapCoordinateSystem object, and the setter hands that instance straight to
        /// SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "CoordinateSystem")]
        [System.ComponentModel.Category("Behavior")]
        public DevExpress.Xpf.Map.MapCoordinateSystem CoordinateSystem {
            get {
				return GetValue<DevExpress.Xpf.Map.MapCoordinateSystem>(MapControl.CoordinateSystemProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.CoordinateSystemProperty, value);
            }
        }

        /// <summary>
        /// EnableScrolling and EnableZooming are separate Boolean properties, and setting one does
        /// not touch the other in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "EnableScrolling")]
        [System.ComponentModel.Category("Behavior")]
        public System.Boolean EnableScrolling {
            get {
				return GetValue<System.Boolean>(MapControl.EnableScrollingProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.EnableScrollingProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "EnableZooming")]
        [System.ComponentModel.Category("Behavior")]
        public System.Boolean EnableZooming {
            get {
				return GetValue<System.Boolean>(MapControl.EnableZoomingProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.EnableZoomingProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "InitialMapSize")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Size InitialMapSize {
            get {
				return GetValue<System.Windows.Size>(MapControl.InitialMapSizeProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.InitialMapSizeProperty, value);
            }
        }

        /// <summary>
        /// MaxZoomLevel and MinZoomLevel are independent Double properties. This class does not
        /// compare them, and it does not clamp ZoomLevel to either of them.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "MaxZoomLevel")]
        [System.ComponentModel.Category("Behavior")]
        public System.Double MaxZoomLevel {
            get {
				return GetValue<System.Double>(MapControl.MaxZoomLevelProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.MaxZoomLevelProperty, value);
            }
        }

        /// <summary>
        /// Grouped under Appearance together with Legends.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "MiniMap")]
        [System.ComponentModel.Category("Appearance")]
        public DevExpress.Xpf.Map.MiniMap MiniMap {
            get {
				return GetValue<DevExpress.Xpf.Map.MiniMap>(MapControl.MiniMapProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.MiniMapProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "MinZoomLevel")]
        [System.ComponentModel.Category("Behavior")]
        public System.Double MinZoomLevel {
            get {
				return GetValue<System.Double>(MapControl.MinZoomLevelProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.MinZoomLevelProperty, value);
            }
        }

        /// <summary>
        /// A Double passed through unchanged, with no range enforced by this extension.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "MouseWheelZoomingStep")]
        [System.ComponentModel.Category("Behavior")]
        public System.Double MouseWheelZoomingStep {
            get {
				return GetValue<System.Double>(MapControl.MouseWheelZoomingStepProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.MouseWheelZoomingStepProperty, value);
            }
        }

        /// <summary>
        /// Grouped under Behavior, unlike the panel option members, which are grouped under
        /// Presentation.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "PrintOptions")]
        [System.ComponentModel.Category("Behavior")]
        public DevExpress.Xpf.Map.MapPrintOptions PrintOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.MapPrintOptions>(MapControl.PrintOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.PrintOptionsProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ScalePanelOptions")]
        [System.ComponentModel.Category("Presentation")]
        public DevExpress.Xpf.Map.ScalePanelOptions ScalePanelOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.ScalePanelOptions>(MapControl.ScalePanelOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ScalePanelOptionsProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ScrollButtonsOptions")]
        [System.ComponentModel.Category("Presentation")]
        public DevExpress.Xpf.Map.ScrollButtonsOptions ScrollButtonsOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.ScrollButtonsOptions>(MapControl.ScrollButtonsOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ScrollButtonsOptionsProperty, value);
            }
        }

        /// <summary>
        /// SearchPanelOptions and ShowSearchPanel are backed by separate dependency properties and
        /// are set independently. ShowSearchPanel is the only member in the Layout category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "SearchPanelOptions")]
        [System.ComponentModel.Category("Presentation")]
        public DevExpress.Xpf.Map.MapSearchPanelOptions SearchPanelOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.MapSearchPanelOptions>(MapControl.SearchPanelOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.SearchPanelOptionsProperty, value);
            }
        }

        /// <summary>
        /// Carries no Category attribute, unlike the Behavior-category members around it.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "SelectionMode")]
        public DevExpress.Xpf.Map.ElementSelectionMode SelectionMode {
            get {
				return GetValue<DevExpress.Xpf.Map.ElementSelectionMode>(MapControl.SelectionModeProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.SelectionModeProperty, value);
            }
        }

        /// <summary>
        /// Takes a behavior object of its own type, and ZoomToRegionBehavior further down follows
        /// the same shape.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "SelectItemsByRegionBehavior")]
        [System.ComponentModel.Category("Behavior")]
        public DevExpress.Xpf.Map.SelectItemsByRegionBehavior SelectItemsByRegionBehavior {
            get {
				return GetValue<DevExpress.Xpf.Map.SelectItemsByRegionBehavior>(MapControl.SelectItemsByRegionBehaviorProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.SelectItemsByRegionBehaviorProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ShowSearchPanel")]
        [System.ComponentModel.Category("Layout")]
        public System.Boolean ShowSearchPanel {
            get {
				return GetValue<System.Boolean>(MapControl.ShowSearchPanelProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ShowSearchPanelProperty, value);
            }
        }

        /// <summary>
        /// ToolTipEnabled and ToolTipTemplate are set independently, and neither has a Category
        /// attribute.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ToolTipEnabled")]
        public System.Boolean ToolTipEnabled {
            get {
				return GetValue<System.Boolean>(MapControl.ToolTipEnabledProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ToolTipEnabledProperty, value);
            }
        }

        /// <summary>
        /// A WPF DataTemplate handed to SetValue as is, with no template validation here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ToolTipTemplate")]
        public System.Windows.DataTemplate ToolTipTemplate {
            get {
				return GetValue<System.Windows.DataTemplate>(MapControl.ToolTipTemplateProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ToolTipTemplateProperty, value);
            }
        }

        /// <summary>
        /// A Behavior-category Boolean whose setter writes only UseSpringsProperty, independent of
        /// the zoom and scroll flags in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "UseSprings")]
        [System.ComponentModel.Category("Behavior")]
        public System.Boolean UseSprings {
            get {
				return GetValue<System.Boolean>(MapControl.UseSpringsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.UseSpringsProperty, value);
            }
        }

        /// <summary>
        /// Written directly through SetValue. Any bounds relative to MinZoomLevel or MaxZoomLevel
        /// would have to come from MapControl itself.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ZoomLevel")]
        [System.ComponentModel.Category("Behavior")]
        public System.Double ZoomLevel {
            get {
				return GetValue<System.Double>(MapControl.ZoomLevelProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ZoomLevelProperty, value);
            }
        }

        /// <summary>
        /// A DataTemplate like ToolTipTemplate, but grouped under Presentation.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ZoomRegionTemplate")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.DataTemplate ZoomRegionTemplate {
            get {
				return GetValue<System.Windows.DataTemplate>(MapControl.ZoomRegionTemplateProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ZoomRegionTemplateProperty, value);
            }
        }

        /// <summary>
        /// Same shape as SelectItemsByRegionBehavior: a behavior object passed whole to SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ZoomToRegionBehavior")]
        [System.ComponentModel.Category("Behavior")]
        public DevExpress.Xpf.Map.ZoomToRegionBehavior ZoomToRegionBehavior {
            get {
				return GetValue<DevExpress.Xpf.Map.ZoomToRegionBehavior>(MapControl.ZoomToRegionBehaviorProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ZoomToRegionBehaviorProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ZoomTrackbarOptions")]
        [System.ComponentModel.Category("Presentation")]
        public DevExpress.Xpf.Map.ZoomTrackbarOptions ZoomTrackbarOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.ZoomTrackbarOptions>(MapControl.ZoomTrackbarOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ZoomTrackbarOptionsProperty, value);
            }
        }

        /// <summary>
        /// The four Actual members from here down have setters like the rest. Each maps to its own
        /// MapControl Actual dependency property rather than to the matching options property, and
        /// none has a Category attribute.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ActualCoordinatesPanelOptions")]
        public DevExpress.Xpf.Map.CoordinatesPanelOptions ActualCoordinatesPanelOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.CoordinatesPanelOptions>(MapControl.ActualCoordinatesPanelOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ActualCoordinatesPanelOptionsProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ActualScalePanelOptions")]
        public DevExpress.Xpf.Map.ScalePanelOptions ActualScalePanelOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.ScalePanelOptions>(MapControl.ActualScalePanelOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ActualScalePanelOptionsProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ActualScrollButtonsOptions")]
        public DevExpress.Xpf.Map.ScrollButtonsOptions ActualScrollButtonsOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.ScrollButtonsOptions>(MapControl.ActualScrollButtonsOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ActualScrollButtonsOptionsProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "ActualZoomTrackbarOptions")]
        public DevExpress.Xpf.Map.ZoomTrackbarOptions ActualZoomTrackbarOptions {
            get {
				return GetValue<DevExpress.Xpf.Map.ZoomTrackbarOptions>(MapControl.ActualZoomTrackbarOptionsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.ActualZoomTrackbarOptionsProperty, value);
            }
        }

        /// <summary>
        /// Takes a whole LayerCollection, and the setter passes that collection object itself to
        /// SetValue. A trigger therefore sets the collection reference rather than adding
        /// individual layers. It is the only member in the Data category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "Layers")]
        [System.ComponentModel.Category("Data")]
        public DevExpress.Xpf.Map.LayerCollection Layers {
            get {
				return GetValue<DevExpress.Xpf.Map.LayerCollection>(MapControl.LayersProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.LayersProperty, value);
            }
        }

        /// <summary>
        /// Follows the same collection pattern as Layers, using LegendCollection, but is grouped
        /// under Appearance.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapControl), "Legends")]
        [System.ComponentModel.Category("Appearance")]
        public DevExpress.Xpf.Map.LegendCollection Legends {
            get {
				return GetValue<DevExpress.Xpf.Map.LegendCollection>(MapControl.LegendsProperty, typeof(MapControl));
			}
			set {
				SetValue(MapControl.LegendsProperty, value);
            }
        }
    }
}
