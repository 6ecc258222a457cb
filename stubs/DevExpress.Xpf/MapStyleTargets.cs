// Stand-in for the outside WPF controls library (Map): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Map {
	public partial class CacheOptions {
	}
	public partial class CircleMarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class ColorLegend : global::DevExpress.Xpf.Map.ItemsLayerLegend {
		/// <summary>
		/// Every dependency property in this stub is registered without PropertyMetadata, so each
		/// reads as its type's default (null, 0 or false) until a style, setter or binding gives it
		/// a value, and no change callback or coercion runs. The library's controls act on these
		/// values, but here they are only stored.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CustomItemsProperty = global::System.Windows.DependencyProperty.Register("CustomItems", typeof(global::DevExpress.Xpf.Map.ColorLegendItemCollection), typeof(ColorLegend));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemTemplate", typeof(global::System.Windows.DataTemplate), typeof(ColorLegend));
	}
	public partial class ColorLegendItemCollection {
	}
	public partial class ColorScaleLegend : global::DevExpress.Xpf.Map.ColorLegend {
	}
	public partial class ColorScalePanel : global::System.Windows.Controls.Panel {
	}
	public partial class CoordinatesPanelOptions {
	}
	public partial class CrossMarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class CustomMarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class DataProviderLegend : global::DevExpress.Xpf.Map.MapLegendBase {
	}
	public partial class DiamondMarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class HexagonMarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class HighlightedItemRenderControl : global::System.Windows.Controls.Control {
	}
	public partial class ImageTilesLayer : global::System.Windows.Controls.Control {
	}
	public partial class InvertedTriangleMarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class ItemsRenderControl : global::System.Windows.Controls.Control {
	}
	public partial class LabeledItemsControl : global::System.Windows.Controls.ItemsControl {
		public static readonly global::System.Windows.DependencyProperty ItemLabelTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemLabelTemplate", typeof(global::System.Windows.DataTemplate), typeof(LabeledItemsControl));
	}
	public partial class LocationInformation {
	}
	public partial class MapBubbleControl : global::System.Windows.Controls.Control {
	}
	public partial class MapCartesianCoordinatesPanel : global::DevExpress.Xpf.Map.MapCoordinatesPanel {
		public static readonly global::System.Windows.DependencyProperty CoordXProperty = global::System.Windows.DependencyProperty.Register("CoordX", typeof(global::System.String), typeof(MapCartesianCoordinatesPanel));
		public static readonly global::System.Windows.DependencyProperty CoordYProperty = global::System.Windows.DependencyProperty.Register("CoordY", typeof(global::System.String), typeof(MapCartesianCoordinatesPanel));
		public static readonly global::System.Windows.DependencyProperty MeasureUnitProperty = global::System.Windows.DependencyProperty.Register("MeasureUnit", typeof(global::System.String), typeof(MapCartesianCoordinatesPanel));
	}
	public partial class MapColorizer {
	}
	public partial class MapCoordinateSystem {
	}
	public partial class MapCoordinatesPanel : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty CoordPointProperty = global::System.Windows.DependencyProperty.Register("CoordPoint", typeof(object), typeof(MapCoordinatesPanel));
	}
	public partial class MapCoordinatesPanelLayoutControl : global::System.Windows.Controls.Control {
	}
	public partial class MapElement : global::System.Windows.Controls.Control {
	}
	public partial class MapGeoCoordinatesPanel : global::DevExpress.Xpf.Map.MapCoordinatesPanel {
		public static readonly global::System.Windows.DependencyProperty LatitudeCardinalPointProperty = global::System.Windows.DependencyProperty.Register("LatitudeCardinalPoint", typeof(global::System.String), typeof(MapGeoCoordinatesPanel));
		public static readonly global::System.Windows.DependencyProperty LatitudeDegreesProperty = global::System.Windows.DependencyProperty.Register("LatitudeDegrees", typeof(global::System.String), typeof(MapGeoCoordinatesPanel));
		public static readonly global::System.Windows.DependencyProperty LatitudeMinutesProperty = global::System.Windows.DependencyProperty.Register("LatitudeMinutes", typeof(global::System.String), typeof(MapGeoCoordinatesPanel));
		public static readonly global::System.Windows.DependencyProperty LatitudeSecondsProperty = global::System.Windows.DependencyProperty.Register("LatitudeSeconds", typeof(global::System.String), typeof(MapGeoCoordinatesPanel));
		public static readonly global::System.Windows.DependencyProperty LongitudeCardinalPointProperty = global::System.Windows.DependencyProperty.Register("LongitudeCardinalPoint", typeof(global::System.String), typeof(MapGeoCoordinatesPanel));
		public static readonly global::System.Windows.DependencyProperty LongitudeDegreesProperty = global::System.Windows.DependencyProperty.Register("LongitudeDegrees", typeof(global::System.String), typeof(MapGeoCoordinatesPanel));
		public static readonly global::System.Windows.DependencyProperty LongitudeMinutesProperty = global::System.Windows.DependencyProperty.Register("LongitudeMinutes", typeof(global::System.String), typeof(MapGeoCoordinatesPanel));
		public static readonly global::System.Windows.DependencyProperty LongitudeSecondsProperty = global::System.Windows.DependencyProperty.Register("LongitudeSeconds", typeof(global::System.String), typeof(MapGeoCoordinatesPanel));
	}
	public partial class MapHorizontalZoomTrackbar : global::DevExpress.Xpf.Map.MapZoomTrackbar {
	}
	public partial class MapImageDataProviderBase {
	}
	public partial class MapImageSourceBase {
	}
	public partial class MapItemInfo {
	}
	public partial class MapItemPresenter : global::System.Windows.Controls.Control {
	}
	public partial class MapOverlaysPanel : global::System.Windows.Controls.Panel {
	}
	public partial class MapPieControl : global::System.Windows.Controls.Control {
	}
	public partial class MapPieItemsControl : global::System.Windows.Controls.ItemsControl {
	}
	public partial class MapPrintOptions {
	}
	public partial class MapPushpinState {
	}
	public partial class MapScalePanel : global::System.Windows.Controls.Control {
		/// <summary>
		/// In this stub nothing computes the scale values, bar widths or texts from the map. They
		/// stay at 0, null or false unless something sets them, whereas the library's panel fills
		/// them in itself.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty KilometersScaleProperty = global::System.Windows.DependencyProperty.Register("KilometersScale", typeof(double), typeof(MapScalePanel));
		public static readonly global::System.Windows.DependencyProperty KilometersScaleBarWidthProperty = global::System.Windows.DependencyProperty.Register("KilometersScaleBarWidth", typeof(double), typeof(MapScalePanel));
		public static readonly global::System.Windows.DependencyProperty KilometersScaleTextProperty = global::System.Windows.DependencyProperty.Register("KilometersScaleText", typeof(string), typeof(MapScalePanel));
		public static readonly global::System.Windows.DependencyProperty MilesScaleBarWidthProperty = global::System.Windows.DependencyProperty.Register("MilesScaleBarWidth", typeof(double), typeof(MapScalePanel));
		public static readonly global::System.Windows.DependencyProperty MilesScaleTextProperty = global::System.Windows.DependencyProperty.Register("MilesScaleText", typeof(string), typeof(MapScalePanel));
		public static readonly global::System.Windows.DependencyProperty ShowKilometersScaleProperty = global::System.Windows.DependencyProperty.Register("ShowKilometersScale", typeof(bool), typeof(MapScalePanel));
		public static readonly global::System.Windows.DependencyProperty ShowMilesScaleProperty = global::System.Windows.DependencyProperty.Register("ShowMilesScale", typeof(bool), typeof(MapScalePanel));
	}
	public partial class MapScalePanelLayoutControl : global::System.Windows.Controls.Control {
	}
	public partial class MapScrollButtons : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(object), typeof(MapScrollButtons));
	}
	public partial class MapScrollButtonsLayoutControl : global::System.Windows.Controls.Control {
	}
	public partial class MapSearchListBox : global::System.Windows.Controls.ListBox {
	}
	public partial class MapSearchListBoxItem : global::System.Windows.Controls.ListBoxItem {
	}
	public partial class MapSearchPanel : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty FixedWidthProperty = global::System.Windows.DependencyProperty.Register("FixedWidth", typeof(bool), typeof(MapSearchPanel));
		public static readonly global::System.Windows.DependencyProperty IsBusyProperty = global::System.Windows.DependencyProperty.Register("IsBusy", typeof(bool), typeof(MapSearchPanel));
		public static readonly global::System.Windows.DependencyProperty SearchResultsProperty = global::System.Windows.DependencyProperty.Register("SearchResults", typeof(object), typeof(MapSearchPanel));
	}
	public partial class MapSearchPanelOptions {
	}
	public partial class MapShapeRenderControl : global::System.Windows.Controls.Control {
	}
	public partial class MapVerticalZoomTrackbar : global::DevExpress.Xpf.Map.MapZoomTrackbar {
	}
	public partial class MapZoomTrackbar : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(object), typeof(MapZoomTrackbar));
		public static readonly global::System.Windows.DependencyProperty MaxZoomLevelProperty = global::System.Windows.DependencyProperty.Register("MaxZoomLevel", typeof(int), typeof(MapZoomTrackbar));
		public static readonly global::System.Windows.DependencyProperty MinZoomLevelProperty = global::System.Windows.DependencyProperty.Register("MinZoomLevel", typeof(int), typeof(MapZoomTrackbar));
		public static readonly global::System.Windows.DependencyProperty PositionProperty = global::System.Windows.DependencyProperty.Register("Position", typeof(double), typeof(MapZoomTrackbar));
		/// <summary>
		/// Min, max and current zoom are stored independently here. Nothing clamps ZoomLevel or
		/// Position to the MinZoomLevel..MaxZoomLevel range, and ZoomingStep drives no change.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ZoomLevelProperty = global::System.Windows.DependencyProperty.Register("ZoomLevel", typeof(double), typeof(MapZoomTrackbar));
		public static readonly global::System.Windows.DependencyProperty ZoomingStepProperty = global::System.Windows.DependencyProperty.Register("ZoomingStep", typeof(double), typeof(MapZoomTrackbar));
	}
	public partial class MapZoomTrackbarButton : global::System.Windows.Controls.Button {
	}
	public partial class MapZoomTrackbarLayoutControl : global::System.Windows.Controls.Control {
	}
	public partial class MarkerBubbleControlBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ShapeStyleProperty = global::System.Windows.DependencyProperty.Register("ShapeStyle", typeof(global::System.Windows.Style), typeof(MarkerBubbleControlBase));
	}
	public partial class MiniMap : global::DevExpress.Xpf.Map.MapElement {
		public static readonly global::System.Windows.DependencyProperty AlignmentProperty = global::System.Windows.DependencyProperty.Register("Alignment", typeof(global::DevExpress.Xpf.Map.MiniMapAlignment), typeof(MiniMap));
		public static readonly global::System.Windows.DependencyProperty BehaviorProperty = global::System.Windows.DependencyProperty.Register("Behavior", typeof(global::DevExpress.Xpf.Map.MiniMapBehavior), typeof(MiniMap));
		public static readonly global::System.Windows.DependencyProperty EnableScrollingProperty = global::System.Windows.DependencyProperty.Register("EnableScrolling", typeof(bool), typeof(MiniMap));
		public static readonly global::System.Windows.DependencyProperty EnableZoomingProperty = global::System.Windows.DependencyProperty.Register("EnableZooming", typeof(bool), typeof(MiniMap));
		public static readonly global::System.Windows.DependencyProperty LayersProperty = global::System.Windows.DependencyProperty.Register("Layers", typeof(global::DevExpress.Xpf.Map.MiniMapLayerCollection), typeof(MiniMap));
		public static readonly global::System.Windows.DependencyProperty SetMapCenterOnClickProperty = global::System.Windows.DependencyProperty.Register("SetMapCenterOnClick", typeof(bool), typeof(MiniMap));
		public static readonly global::System.Windows.DependencyProperty ViewportTemplateProperty = global::System.Windows.DependencyProperty.Register("ViewportTemplate", typeof(global::System.Windows.DataTemplate), typeof(MiniMap));
	}
	public partial class MiniMapAlignment {
	}
	public partial class MiniMapBehavior {
	}
	public partial class MiniMapImageTilesLayer : global::DevExpress.Xpf.Map.MiniMapLayerBase {
		public static readonly global::System.Windows.DependencyProperty DataProviderProperty = global::System.Windows.DependencyProperty.Register("DataProvider", typeof(object), typeof(MiniMapImageTilesLayer));
	}
	public partial class MiniMapLayerBase : global::DevExpress.Xpf.Map.MapElement {
	}
	public partial class MiniMapLayerCollection {
	}
	public partial class MiniMapVectorLayer : global::DevExpress.Xpf.Map.MiniMapLayerBase {
		public static readonly global::System.Windows.DependencyProperty DataProperty = global::System.Windows.DependencyProperty.Register("Data", typeof(object), typeof(MiniMapVectorLayer));
		public static readonly global::System.Windows.DependencyProperty ShapeFillProperty = global::System.Windows.DependencyProperty.Register("ShapeFill", typeof(object), typeof(MiniMapVectorLayer));
		public static readonly global::System.Windows.DependencyProperty ShapeStrokeProperty = global::System.Windows.DependencyProperty.Register("ShapeStroke", typeof(object), typeof(MiniMapVectorLayer));
		public static readonly global::System.Windows.DependencyProperty ShapeStrokeStyleProperty = global::System.Windows.DependencyProperty.Register("ShapeStrokeStyle", typeof(global::DevExpress.Xpf.Map.StrokeStyle), typeof(MiniMapVectorLayer));
	}
	public partial class MiniMapViewportPanel : global::System.Windows.Controls.Panel {
		public static readonly global::System.Windows.DependencyProperty ViewportProperty = global::System.Windows.DependencyProperty.Register("Viewport", typeof(global::System.Windows.Rect), typeof(MiniMapViewportPanel));
	}
	public partial class MultiScaleImage : global::DevExpress.Xpf.Map.MultiScaleImageBase {
		public static readonly global::System.Windows.DependencyProperty CacheOptionsProperty = global::System.Windows.DependencyProperty.Register("CacheOptions", typeof(global::DevExpress.Xpf.Map.CacheOptions), typeof(MultiScaleImage));
		public static readonly global::System.Windows.DependencyProperty MapKindProperty = global::System.Windows.DependencyProperty.Register("MapKind", typeof(object), typeof(MultiScaleImage));
	}
	public partial class MultiScaleImageBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty LayerProperty = global::System.Windows.DependencyProperty.Register("Layer", typeof(object), typeof(MultiScaleImageBase));
		public static readonly global::System.Windows.DependencyProperty SourceProperty = global::System.Windows.DependencyProperty.Register("Source", typeof(global::DevExpress.Xpf.Map.MapImageSourceBase), typeof(MultiScaleImageBase));
		public static readonly global::System.Windows.DependencyProperty UseSpringsProperty = global::System.Windows.DependencyProperty.Register("UseSprings", typeof(bool), typeof(MultiScaleImageBase));
		public static readonly global::System.Windows.DependencyProperty ViewportOriginProperty = global::System.Windows.DependencyProperty.Register("ViewportOrigin", typeof(global::System.Windows.Point), typeof(MultiScaleImageBase));
		public static readonly global::System.Windows.DependencyProperty ViewportWidthProperty = global::System.Windows.DependencyProperty.Register("ViewportWidth", typeof(double), typeof(MultiScaleImageBase));
	}
	public partial class MultiScaleWmsImage : global::DevExpress.Xpf.Map.MultiScaleImageBase {
		public static readonly global::System.Windows.DependencyProperty ContextProviderProperty = global::System.Windows.DependencyProperty.Register("ContextProvider", typeof(global::DevExpress.Map.Native.IWmsContextProvider), typeof(MultiScaleWmsImage));
		public static readonly global::System.Windows.DependencyProperty ImageProperty = global::System.Windows.DependencyProperty.Register("Image", typeof(global::DevExpress.Xpf.Map.WmsImage), typeof(MultiScaleWmsImage));
	}
	public partial class NestedItemPresentationControl : global::System.Windows.Controls.Control {
	}
	public partial class NestedSizeLegendPanel : global::System.Windows.Controls.Grid {
	}
	public partial class OverlayItemsControl : global::System.Windows.Controls.ItemsControl {
	}
	public partial class OverlayPresentationControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(OverlayPresentationControl));
	}
	public partial class PentagonMarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class PieSegmentPresentationControl : global::System.Windows.Controls.Control {
	}
	public partial class PlusMarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class PrintContainer : global::System.Windows.Controls.Control {
	}
	public partial class ProjectionBase {
	}
	public partial class PushpinControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ItemInfoProperty = global::System.Windows.DependencyProperty.Register("ItemInfo", typeof(global::DevExpress.Xpf.Map.MapItemInfo), typeof(PushpinControl));
		public static readonly global::System.Windows.DependencyProperty StateProperty = global::System.Windows.DependencyProperty.Register("State", typeof(global::DevExpress.Xpf.Map.MapPushpinState), typeof(PushpinControl));
	}
	public partial class PushpinMarkerControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty IsHighlightedProperty = global::System.Windows.DependencyProperty.Register("IsHighlighted", typeof(bool), typeof(PushpinMarkerControl));
		public static readonly global::System.Windows.DependencyProperty IsSelectedProperty = global::System.Windows.DependencyProperty.Register("IsSelected", typeof(bool), typeof(PushpinMarkerControl));
		public static readonly global::System.Windows.DependencyProperty ItemProperty = global::System.Windows.DependencyProperty.Register("Item", typeof(object), typeof(PushpinMarkerControl));
		public static readonly global::System.Windows.DependencyProperty StateProperty = global::System.Windows.DependencyProperty.Register("State", typeof(global::DevExpress.Xpf.Map.MapPushpinState), typeof(PushpinMarkerControl));
		public static readonly global::System.Windows.DependencyProperty StrokeBrushProperty = global::System.Windows.DependencyProperty.Register("StrokeBrush", typeof(object), typeof(PushpinMarkerControl));
	}
	public partial class PushpinPanel : global::System.Windows.Controls.Panel {
	}
	public partial class PushpinTraceControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ItemProperty = global::System.Windows.DependencyProperty.Register("Item", typeof(object), typeof(PushpinTraceControl));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(bool), typeof(PushpinTraceControl));
	}
	public partial class ScalePanelOptions {
	}
	public partial class ScrollButtonsOptions {
	}
	public partial class SelectItemsByRegionBehavior {
	}
	public partial class ShapeTitleOptions {
	}
	public partial class SizeLegend : global::DevExpress.Xpf.Map.ItemsLayerLegend {
		public static readonly global::System.Windows.DependencyProperty CustomItemsProperty = global::System.Windows.DependencyProperty.Register("CustomItems", typeof(global::DevExpress.Xpf.Map.SizeLegendItemCollection), typeof(SizeLegend));
		public static readonly global::System.Windows.DependencyProperty ItemFillProperty = global::System.Windows.DependencyProperty.Register("ItemFill", typeof(global::System.Windows.Media.Brush), typeof(SizeLegend));
		public static readonly global::System.Windows.DependencyProperty ItemStrokeProperty = global::System.Windows.DependencyProperty.Register("ItemStroke", typeof(global::System.Windows.Media.Brush), typeof(SizeLegend));
		public static readonly global::System.Windows.DependencyProperty ShowTickMarksProperty = global::System.Windows.DependencyProperty.Register("ShowTickMarks", typeof(bool), typeof(SizeLegend));
		public static readonly global::System.Windows.DependencyProperty TypeProperty = global::System.Windows.DependencyProperty.Register("Type", typeof(global::DevExpress.Xpf.Map.SizeLegendType), typeof(SizeLegend));
	}
	public partial class SizeLegendItemCollection {
	}
	public partial class SquareMarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class Star5MarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class Star6MarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class Star8MarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class StrokeStyle {
	}
	public partial class ToolTipPanel : global::System.Windows.Controls.Panel {
		public static readonly global::System.Windows.DependencyProperty PositionProperty = global::System.Windows.DependencyProperty.Register("Position", typeof(object), typeof(ToolTipPanel));
	}
	public partial class TriangleMarkerModelControl : global::DevExpress.Xpf.Map.MarkerBubbleControlBase {
	}
	public partial class VectorLayerBase : global::DevExpress.Xpf.Map.LayerBase {
		public static readonly global::System.Windows.DependencyProperty AllowResetSelectionProperty = global::System.Windows.DependencyProperty.Register("AllowResetSelection", typeof(bool), typeof(VectorLayerBase));
		public static readonly global::System.Windows.DependencyProperty EnableHighlightingProperty = global::System.Windows.DependencyProperty.Register("EnableHighlighting", typeof(bool), typeof(VectorLayerBase));
		public static readonly global::System.Windows.DependencyProperty EnableSelectionProperty = global::System.Windows.DependencyProperty.Register("EnableSelection", typeof(bool), typeof(VectorLayerBase));
		public static readonly global::System.Windows.DependencyProperty IncreaseItemZIndexInInteractionProperty = global::System.Windows.DependencyProperty.Register("IncreaseItemZIndexInInteraction", typeof(bool), typeof(VectorLayerBase));
		public static readonly global::System.Windows.DependencyProperty InitialMapSizeProperty = global::System.Windows.DependencyProperty.Register("InitialMapSize", typeof(global::System.Windows.Size), typeof(VectorLayerBase));
		public static readonly global::System.Windows.DependencyProperty MapProjectionProperty = global::System.Windows.DependencyProperty.Register("MapProjection", typeof(global::DevExpress.Xpf.Map.ProjectionBase), typeof(VectorLayerBase));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.Register("SelectedItem", typeof(object), typeof(VectorLayerBase));
		public static readonly global::System.Windows.DependencyProperty SelectedItemsProperty = global::System.Windows.DependencyProperty.Register("SelectedItems", typeof(global::System.Collections.IList), typeof(VectorLayerBase));
		public static readonly global::System.Windows.DependencyProperty ToolTipContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ToolTipContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(VectorLayerBase));
		public static readonly global::System.Windows.DependencyProperty ToolTipEnabledProperty = global::System.Windows.DependencyProperty.Register("ToolTipEnabled", typeof(object), typeof(VectorLayerBase));
		public static readonly global::System.Windows.DependencyProperty ToolTipPatternProperty = global::System.Windows.DependencyProperty.Register("ToolTipPattern", typeof(string), typeof(VectorLayerBase));
	}
	public partial class VectorLayerItemsControl : global::System.Windows.Controls.ItemsControl {
	}
	public partial class VectorLayerPanel : global::System.Windows.Controls.Panel {
	}
	public partial class VectorLayerRenderControl : global::System.Windows.Controls.Control {
	}
	public partial class WmsImage {
	}
	public partial class ZoomToRegionBehavior {
	}
	public partial class ZoomTrackbarOptions {
	}
}
namespace DevExpress.Xpf.Map.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Map.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
