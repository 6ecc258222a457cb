// Stand-in for the outside WPF controls library (Diagram): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed; an assembly of its own that only 015 references, because some of these names, such as the diagram namespaces, would hide or clash with names the other WPF fragments use).
namespace DevExpress.Xpf.Diagram {
	public partial class AdjustBoundaryBehavior {
	}
	public partial class BaseDiagramContainer : global::DevExpress.Xpf.Diagram.DiagramItem {
	}
	public partial class CanvasSizeMode {
	}
	public partial class CircularLayoutOrder {
	}
	public partial class CollapseButtonVisibilityMode {
	}
	public partial class ConnectorDragPreviewAdorner : global::DevExpress.Xpf.Diagram.ConnectorPreviewAdornerBase {
	}
	public partial class ConnectorMovePointPreviewAdorner : global::DevExpress.Xpf.Diagram.ConnectorPreviewAdornerBase {
	}
	public partial class ConnectorPointItemsControl : global::DevExpress.Xpf.Diagram.ScaleItemsControl {
	}
	public partial class ContainerDragMode {
	}
	public partial class ContainerShapeDescription {
	}
	public partial class DiagramAddingNewItemEventArgs {
	}
	public partial class DiagramBeforeItemsMovingEventArgs {
	}
	public partial class DiagramBeforeItemsResizingEventArgs {
	}
	public partial class DiagramBeforeItemsRotatingEventArgs {
	}
	public partial class DiagramCanvasBoundsChangedEventArgs {
	}
	public partial class DiagramClosedEditorEventArgs {
	}
	public partial class DiagramConnectionChangedEventArgs {
	}
	public partial class DiagramConnectionChangingEventArgs {
	}
	public partial class DiagramConnector : global::DevExpress.Xpf.Diagram.DiagramItem {
		/// <summary>
		/// Each field here is registered with no property metadata, so a connector in this stub
		/// starts with the type's default for every property: null for the arrows, items, points
		/// collection and restrictions; 0 for the point indexes; a zero Point and Size; false for
		/// the flags. No change callback is attached, so setting BeginItem, EndPoint or Points only
		/// stores the value. The library's connector reroutes and redraws when its ends or points
		/// change.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty BeginArrowProperty = global::System.Windows.DependencyProperty.Register("BeginArrow", typeof(global::DevExpress.Diagram.Core.ArrowDescription), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty BeginArrowSizeProperty = global::System.Windows.DependencyProperty.Register("BeginArrowSize", typeof(global::System.Windows.Size), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty BeginItemProperty = global::System.Windows.DependencyProperty.Register("BeginItem", typeof(global::DevExpress.Diagram.Core.IDiagramItem), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty BeginItemPointIndexProperty = global::System.Windows.DependencyProperty.Register("BeginItemPointIndex", typeof(int), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty BeginPointProperty = global::System.Windows.DependencyProperty.Register("BeginPoint", typeof(global::System.Windows.Point), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty BeginPointRestrictionsProperty = global::System.Windows.DependencyProperty.Register("BeginPointRestrictions", typeof(global::DevExpress.Diagram.Core.ConnectorPointRestrictions), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty CanChangeRouteProperty = global::System.Windows.DependencyProperty.Register("CanChangeRoute", typeof(bool), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty CanDragBeginPointProperty = global::System.Windows.DependencyProperty.Register("CanDragBeginPoint", typeof(bool), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty CanDragEndPointProperty = global::System.Windows.DependencyProperty.Register("CanDragEndPoint", typeof(bool), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(string), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty ContentBackgroundProperty = global::System.Windows.DependencyProperty.Register("ContentBackground", typeof(global::System.Windows.Media.Brush), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty EndArrowProperty = global::System.Windows.DependencyProperty.Register("EndArrow", typeof(global::DevExpress.Diagram.Core.ArrowDescription), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty EndArrowSizeProperty = global::System.Windows.DependencyProperty.Register("EndArrowSize", typeof(global::System.Windows.Size), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty EndItemProperty = global::System.Windows.DependencyProperty.Register("EndItem", typeof(global::DevExpress.Diagram.Core.IDiagramItem), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty EndItemPointIndexProperty = global::System.Windows.DependencyProperty.Register("EndItemPointIndex", typeof(int), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty EndPointProperty = global::System.Windows.DependencyProperty.Register("EndPoint", typeof(global::System.Windows.Point), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty EndPointRestrictionsProperty = global::System.Windows.DependencyProperty.Register("EndPointRestrictions", typeof(global::DevExpress.Diagram.Core.ConnectorPointRestrictions), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty PointsProperty = global::System.Windows.DependencyProperty.Register("Points", typeof(global::DevExpress.Diagram.Core.DiagramPointCollection), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty TextPositionProperty = global::System.Windows.DependencyProperty.Register("TextPosition", typeof(global::System.Windows.Point), typeof(DiagramConnector));
		public static readonly global::System.Windows.DependencyProperty TypeProperty = global::System.Windows.DependencyProperty.Register("Type", typeof(global::DevExpress.Diagram.Core.ConnectorType), typeof(DiagramConnector));
	}
	public partial class DiagramContainer : global::DevExpress.Xpf.Diagram.DiagramContainerBase {
		public static readonly global::System.Windows.DependencyProperty CanAddItemsProperty = global::System.Windows.DependencyProperty.Register("CanAddItems", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ClipItemsToBoundsProperty = global::System.Windows.DependencyProperty.Register("ClipItemsToBounds", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ContentBackgroundProperty = global::System.Windows.DependencyProperty.Register("ContentBackground", typeof(object), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty DragModeProperty = global::System.Windows.DependencyProperty.Register("DragMode", typeof(global::DevExpress.Xpf.Diagram.ContainerDragMode), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty EditorBoundsProperty = global::System.Windows.DependencyProperty.Register("EditorBounds", typeof(object), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty HeaderProperty = global::System.Windows.DependencyProperty.Register("Header", typeof(string), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty HeaderPaddingProperty = global::System.Windows.DependencyProperty.Register("HeaderPadding", typeof(object), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanAttachConnectorBeginPointProperty = global::System.Windows.DependencyProperty.Register("ItemsCanAttachConnectorBeginPoint", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanAttachConnectorEndPointProperty = global::System.Windows.DependencyProperty.Register("ItemsCanAttachConnectorEndPoint", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanChangeParentProperty = global::System.Windows.DependencyProperty.Register("ItemsCanChangeParent", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanCopyWithoutParentProperty = global::System.Windows.DependencyProperty.Register("ItemsCanCopyWithoutParent", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanDeleteWithoutParentProperty = global::System.Windows.DependencyProperty.Register("ItemsCanDeleteWithoutParent", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanEditProperty = global::System.Windows.DependencyProperty.Register("ItemsCanEdit", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanMoveProperty = global::System.Windows.DependencyProperty.Register("ItemsCanMove", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanResizeProperty = global::System.Windows.DependencyProperty.Register("ItemsCanResize", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanRotateProperty = global::System.Windows.DependencyProperty.Register("ItemsCanRotate", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanSelectProperty = global::System.Windows.DependencyProperty.Register("ItemsCanSelect", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanSnapToOtherItemsProperty = global::System.Windows.DependencyProperty.Register("ItemsCanSnapToOtherItems", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ItemsCanSnapToThisItemProperty = global::System.Windows.DependencyProperty.Register("ItemsCanSnapToThisItem", typeof(bool), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ShapeProperty = global::System.Windows.DependencyProperty.Register("Shape", typeof(global::DevExpress.Xpf.Diagram.ContainerShapeDescription), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ShapeGeometryProperty = global::System.Windows.DependencyProperty.Register("ShapeGeometry", typeof(object), typeof(DiagramContainer));
		public static readonly global::System.Windows.DependencyProperty ShowHeaderProperty = global::System.Windows.DependencyProperty.Register("ShowHeader", typeof(bool), typeof(DiagramContainer));
	}
	public partial class DiagramContainerBase : global::DevExpress.Xpf.Diagram.BaseDiagramContainer {
		public static readonly global::System.Windows.DependencyProperty AdjustBoundsBehaviorProperty = global::System.Windows.DependencyProperty.Register("AdjustBoundsBehavior", typeof(global::DevExpress.Xpf.Diagram.AdjustBoundaryBehavior), typeof(DiagramContainerBase));
		public static readonly global::System.Windows.DependencyProperty IsSnapScopeProperty = global::System.Windows.DependencyProperty.Register("IsSnapScope", typeof(bool), typeof(DiagramContainerBase));
	}
	public partial class DiagramContentItem : global::DevExpress.Xpf.Diagram.DiagramItem {
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(DiagramContentItem));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(object), typeof(DiagramContentItem));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ContentTemplateSelector", typeof(object), typeof(DiagramContentItem));
		public static readonly global::System.Windows.DependencyProperty CornerRadiusProperty = global::System.Windows.DependencyProperty.Register("CornerRadius", typeof(object), typeof(DiagramContentItem));
	}
	public partial class DiagramControl : global::System.Windows.Controls.Control {
		/// <summary>
		/// These fields are bare DependencyProperty.Register calls with no CLR wrapper properties
		/// and no metadata, so code can reach them only through GetValue and SetValue. A value set
		/// here changes only what is stored. The library's diagram control reacts to these
		/// settings, for example by redrawing on a zoom change or re-laying out items.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActiveToolProperty = global::System.Windows.DependencyProperty.Register("ActiveTool", typeof(global::DevExpress.Diagram.Core.DiagramTool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty AllowDiagramPropertiesProperty = global::System.Windows.DependencyProperty.Register("AllowDiagramProperties", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty AllowEmptySelectionProperty = global::System.Windows.DependencyProperty.Register("AllowEmptySelection", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty AllowPropertiesPanelProperty = global::System.Windows.DependencyProperty.Register("AllowPropertiesPanel", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty BackgroundTemplateProperty = global::System.Windows.DependencyProperty.Register("BackgroundTemplate", typeof(global::System.Windows.DataTemplate), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty BringIntoViewMarginProperty = global::System.Windows.DependencyProperty.Register("BringIntoViewMargin", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty CanRedoProperty = global::System.Windows.DependencyProperty.Register("CanRedo", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty CanUndoProperty = global::System.Windows.DependencyProperty.Register("CanUndo", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty CanvasSizeModeProperty = global::System.Windows.DependencyProperty.Register("CanvasSizeMode", typeof(global::DevExpress.Diagram.Core.CanvasSizeMode), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty CircularLayoutNodesSpacingProperty = global::System.Windows.DependencyProperty.Register("CircularLayoutNodesSpacing", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty CircularLayoutOrderProperty = global::System.Windows.DependencyProperty.Register("CircularLayoutOrder", typeof(global::DevExpress.Diagram.Core.Layout.CircularLayoutOrder), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty CircularLayoutStartAngleProperty = global::System.Windows.DependencyProperty.Register("CircularLayoutStartAngle", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ConnectorToolProperty = global::System.Windows.DependencyProperty.Register("ConnectorTool", typeof(global::DevExpress.Diagram.Core.DiagramTool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty DiagramProperty = global::System.Windows.DependencyProperty.Register("Diagram", typeof(global::DevExpress.Xpf.Diagram.DiagramControl), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty DiagramPageBackgroundTemplateProperty = global::System.Windows.DependencyProperty.Register("DiagramPageBackgroundTemplate", typeof(global::System.Windows.DataTemplate), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty DiagramPageBackgroundTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("DiagramPageBackgroundTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty DocumentSourceProperty = global::System.Windows.DependencyProperty.Register("DocumentSource", typeof(object), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty DrawingContextProperty = global::System.Windows.DependencyProperty.Register("DrawingContext", typeof(global::DevExpress.Xpf.Diagram.DiagramDrawingContext), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty EllipseToolProperty = global::System.Windows.DependencyProperty.Register("EllipseTool", typeof(global::DevExpress.Diagram.Core.DiagramTool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty EnableProportionalResizingProperty = global::System.Windows.DependencyProperty.Register("EnableProportionalResizing", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ExportDPIProperty = global::System.Windows.DependencyProperty.Register("ExportDPI", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ExportScaleProperty = global::System.Windows.DependencyProperty.Register("ExportScale", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty FileDialogFilterProperty = global::System.Windows.DependencyProperty.Register("FileDialogFilter", typeof(string), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty FitToDrawingMarginProperty = global::System.Windows.DependencyProperty.Register("FitToDrawingMargin", typeof(global::System.Windows.Thickness), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty GlueToConnectionPointDistanceProperty = global::System.Windows.DependencyProperty.Register("GlueToConnectionPointDistance", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty GlueToItemDistanceProperty = global::System.Windows.DependencyProperty.Register("GlueToItemDistance", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty GridSizeProperty = global::System.Windows.DependencyProperty.Register("GridSize", typeof(object), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty HasChangesProperty = global::System.Windows.DependencyProperty.Register("HasChanges", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty HexagonToolProperty = global::System.Windows.DependencyProperty.Register("HexagonTool", typeof(global::DevExpress.Diagram.Core.DiagramTool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty IsContainerToolsVisibleProperty = global::System.Windows.DependencyProperty.Register("IsContainerToolsVisible", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty IsImageToolsVisibleProperty = global::System.Windows.DependencyProperty.Register("IsImageToolsVisible", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty IsTextEditModeProperty = global::System.Windows.DependencyProperty.Register("IsTextEditMode", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty LandscapeProperty = global::System.Windows.DependencyProperty.Register("Landscape", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty LastShapeStylesProperty = global::System.Windows.DependencyProperty.Register("LastShapeStyles", typeof(object), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty LineJumpPlacementProperty = global::System.Windows.DependencyProperty.Register("LineJumpPlacement", typeof(global::DevExpress.Diagram.Core.LineJumpPlacement), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty LineJumpSizeProperty = global::System.Windows.DependencyProperty.Register("LineJumpSize", typeof(global::System.Windows.Size), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty LineJumpStyleProperty = global::System.Windows.DependencyProperty.Register("LineJumpStyle", typeof(global::DevExpress.Diagram.Core.LineJumpDescription), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MaxZoomFactorProperty = global::System.Windows.DependencyProperty.Register("MaxZoomFactor", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MeasureUnitProperty = global::System.Windows.DependencyProperty.Register("MeasureUnit", typeof(global::DevExpress.Diagram.Core.MeasureUnit), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MinDragDistanceProperty = global::System.Windows.DependencyProperty.Register("MinDragDistance", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MinZoomFactorProperty = global::System.Windows.DependencyProperty.Register("MinZoomFactor", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutConnectorsRoutingProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutConnectorsRouting", typeof(global::DevExpress.Diagram.Core.Layout.TreeConnectorsRouting), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutHierarchyAlignmentProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutHierarchyAlignment", typeof(global::DevExpress.Diagram.Core.Alignment), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutHierarchySpacingProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutHierarchySpacing", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutNodeAlignmentProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutNodeAlignment", typeof(global::DevExpress.Diagram.Core.Alignment), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutNodeSpacingProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutNodeSpacing", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutOrientationProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutOrientation", typeof(global::System.Windows.Controls.Orientation), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutRootSpacingProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutRootSpacing", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutSplitModeProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutSplitMode", typeof(global::DevExpress.Diagram.Core.Layout.SplitToConnectedComponentsMode), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutSubTreeAlignmentProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutSubTreeAlignment", typeof(global::DevExpress.Diagram.Core.Alignment), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutSubTreeDefaultSplitModeProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutSubTreeDefaultSplitMode", typeof(global::DevExpress.Diagram.Core.Layout.SubTreeDefaultSplitMode), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty MindMapTreeLayoutSubTreeSelectorProperty = global::System.Windows.DependencyProperty.Register("MindMapTreeLayoutSubTreeSelector", typeof(global::DevExpress.Diagram.Core.Layout.IMindMapSubTreeSelector), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty PageMarginProperty = global::System.Windows.DependencyProperty.Register("PageMargin", typeof(global::System.Windows.Thickness), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty PageSizeProperty = global::System.Windows.DependencyProperty.Register("PageSize", typeof(global::System.Windows.Size), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty PanToolProperty = global::System.Windows.DependencyProperty.Register("PanTool", typeof(global::DevExpress.Diagram.Core.DiagramTool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty PaperKindProperty = global::System.Windows.DependencyProperty.Register("PaperKind", typeof(global::System.Drawing.Printing.PaperKind), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty PointerToolProperty = global::System.Windows.DependencyProperty.Register("PointerTool", typeof(global::DevExpress.Diagram.Core.DiagramTool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty PointerToolDragModeProperty = global::System.Windows.DependencyProperty.Register("PointerToolDragMode", typeof(global::DevExpress.Diagram.Core.PointerToolDragMode), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty PrimarySelectionProperty = global::System.Windows.DependencyProperty.Register("PrimarySelection", typeof(global::DevExpress.Xpf.Diagram.DiagramItem), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty PrintPageBackgroundTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintPageBackgroundTemplate", typeof(global::System.Windows.DataTemplate), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty PrintPageBackgroundTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("PrintPageBackgroundTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty PropertiesPanelVisibilityProperty = global::System.Windows.DependencyProperty.Register("PropertiesPanelVisibility", typeof(global::DevExpress.Diagram.Core.PropertiesPanelVisibility), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty RectangleToolProperty = global::System.Windows.DependencyProperty.Register("RectangleTool", typeof(global::DevExpress.Diagram.Core.DiagramTool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ResizingModeProperty = global::System.Windows.DependencyProperty.Register("ResizingMode", typeof(global::DevExpress.Diagram.Core.ResizingMode), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty RightTriangleToolProperty = global::System.Windows.DependencyProperty.Register("RightTriangleTool", typeof(global::DevExpress.Diagram.Core.DiagramTool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty RootToolsModelProperty = global::System.Windows.DependencyProperty.Register("RootToolsModel", typeof(object), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ScrollMarginProperty = global::System.Windows.DependencyProperty.Register("ScrollMargin", typeof(global::System.Windows.Thickness), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ScrollModeProperty = global::System.Windows.DependencyProperty.Register("ScrollMode", typeof(global::DevExpress.Diagram.Core.DiagramScrollMode), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SelectPartiallyCoveredItemsProperty = global::System.Windows.DependencyProperty.Register("SelectPartiallyCoveredItems", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SelectedStencilsProperty = global::System.Windows.DependencyProperty.Register("SelectedStencils", typeof(global::DevExpress.Diagram.Core.StencilCollection), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SelectionModelProperty = global::System.Windows.DependencyProperty.Register("SelectionModel", typeof(object), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SelectionToolsModelProperty = global::System.Windows.DependencyProperty.Register("SelectionToolsModel", typeof(object), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ShowGridProperty = global::System.Windows.DependencyProperty.Register("ShowGrid", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ShowPageBreaksProperty = global::System.Windows.DependencyProperty.Register("ShowPageBreaks", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ShowQuickShapesProperty = global::System.Windows.DependencyProperty.Register("ShowQuickShapes", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ShowRulersProperty = global::System.Windows.DependencyProperty.Register("ShowRulers", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ShowSelectionRectangleProperty = global::System.Windows.DependencyProperty.Register("ShowSelectionRectangle", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SnapToGridProperty = global::System.Windows.DependencyProperty.Register("SnapToGrid", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SnapToItemsProperty = global::System.Windows.DependencyProperty.Register("SnapToItems", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SnapToItemsDistanceProperty = global::System.Windows.DependencyProperty.Register("SnapToItemsDistance", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty StencilsProperty = global::System.Windows.DependencyProperty.Register("Stencils", typeof(global::DevExpress.Diagram.Core.DiagramStencilCollection), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SugiyamaLayoutColumnSpacingProperty = global::System.Windows.DependencyProperty.Register("SugiyamaLayoutColumnSpacing", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SugiyamaLayoutColumnsAlignmentProperty = global::System.Windows.DependencyProperty.Register("SugiyamaLayoutColumnsAlignment", typeof(global::DevExpress.Diagram.Core.Alignment), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SugiyamaLayoutConnectorsRoutingProperty = global::System.Windows.DependencyProperty.Register("SugiyamaLayoutConnectorsRouting", typeof(global::DevExpress.Diagram.Core.Layout.SugiyamaConnectorsRouting), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SugiyamaLayoutDirectionProperty = global::System.Windows.DependencyProperty.Register("SugiyamaLayoutDirection", typeof(global::DevExpress.Diagram.Core.Layout.LayoutDirection), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SugiyamaLayoutLayerSpacingProperty = global::System.Windows.DependencyProperty.Register("SugiyamaLayoutLayerSpacing", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty SugiyamaLayoutLayersAlignmentProperty = global::System.Windows.DependencyProperty.Register("SugiyamaLayoutLayersAlignment", typeof(global::DevExpress.Diagram.Core.Alignment), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ThemeProperty = global::System.Windows.DependencyProperty.Register("Theme", typeof(global::DevExpress.Diagram.Core.DiagramTheme), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TipOverTreeLayoutConnectorsRoutingProperty = global::System.Windows.DependencyProperty.Register("TipOverTreeLayoutConnectorsRouting", typeof(global::DevExpress.Diagram.Core.Layout.TreeConnectorsRouting), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TipOverTreeLayoutDirectionProperty = global::System.Windows.DependencyProperty.Register("TipOverTreeLayoutDirection", typeof(global::DevExpress.Diagram.Core.Layout.TipOverDirection), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TipOverTreeLayoutHorizontalAlignmentProperty = global::System.Windows.DependencyProperty.Register("TipOverTreeLayoutHorizontalAlignment", typeof(global::DevExpress.Diagram.Core.Alignment), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TipOverTreeLayoutOffsetProperty = global::System.Windows.DependencyProperty.Register("TipOverTreeLayoutOffset", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TipOverTreeLayoutOffsetModeProperty = global::System.Windows.DependencyProperty.Register("TipOverTreeLayoutOffsetMode", typeof(global::DevExpress.Diagram.Core.Layout.TipOverOffsetMode), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TipOverTreeLayoutSplitModeProperty = global::System.Windows.DependencyProperty.Register("TipOverTreeLayoutSplitMode", typeof(global::DevExpress.Diagram.Core.Layout.SplitToConnectedComponentsMode), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TipOverTreeLayoutVerticalAlignmentProperty = global::System.Windows.DependencyProperty.Register("TipOverTreeLayoutVerticalAlignment", typeof(global::DevExpress.Diagram.Core.Alignment), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TipOverTreeLayoutVerticalSpacingProperty = global::System.Windows.DependencyProperty.Register("TipOverTreeLayoutVerticalSpacing", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TitleProperty = global::System.Windows.DependencyProperty.Register("Title", typeof(string), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty ToolboxVisibilityProperty = global::System.Windows.DependencyProperty.Register("ToolboxVisibility", typeof(global::DevExpress.Diagram.Core.ToolboxVisibility), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TreeLayoutAlignmentProperty = global::System.Windows.DependencyProperty.Register("TreeLayoutAlignment", typeof(global::DevExpress.Diagram.Core.Alignment), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TreeLayoutBreadthAlignmentProperty = global::System.Windows.DependencyProperty.Register("TreeLayoutBreadthAlignment", typeof(global::DevExpress.Diagram.Core.Alignment), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TreeLayoutConnectorsRoutingProperty = global::System.Windows.DependencyProperty.Register("TreeLayoutConnectorsRouting", typeof(global::DevExpress.Diagram.Core.Layout.TreeConnectorsRouting), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TreeLayoutDepthAlignmentProperty = global::System.Windows.DependencyProperty.Register("TreeLayoutDepthAlignment", typeof(global::DevExpress.Diagram.Core.Alignment), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TreeLayoutDirectionProperty = global::System.Windows.DependencyProperty.Register("TreeLayoutDirection", typeof(global::DevExpress.Diagram.Core.Layout.LayoutDirection), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TreeLayoutHorizontalSpacingProperty = global::System.Windows.DependencyProperty.Register("TreeLayoutHorizontalSpacing", typeof(double), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TreeLayoutIsCompactProperty = global::System.Windows.DependencyProperty.Register("TreeLayoutIsCompact", typeof(bool), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TreeLayoutSplitModeProperty = global::System.Windows.DependencyProperty.Register("TreeLayoutSplitMode", typeof(global::DevExpress.Diagram.Core.Layout.SplitToConnectedComponentsMode), typeof(DiagramControl));
		public static readonly global::System.Windows.DependencyProperty TreeLayoutVerticalSpacingProperty = global::System.Windows.DependencyProperty.Register("TreeLayoutVerticalSpacing", typeof(double), typeof(DiagramControl));
		/// <summary>
		/// With no metadata, ZoomFactor defaults to 0.0 in this stub. The library's diagram control
		/// starts at a zoom factor of 1, its normal size.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ZoomFactorProperty = global::System.Windows.DependencyProperty.Register("ZoomFactor", typeof(double), typeof(DiagramControl));
		/// <summary>
		/// Every event below is registered as a bubbling event with the plain RoutedEventHandler
		/// type, so any handler receives plain RoutedEventArgs. It never receives the matching
		/// Diagram...EventArgs class from this file, which declares no members and does not derive
		/// from RoutedEventArgs. Nothing in the stub raises any of these events, while the
		/// library's control raises them as the user edits the diagram.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent AddingNewItemEvent = global::System.Windows.EventManager.RegisterRoutedEvent("AddingNewItem", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent BeforeItemsMovingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("BeforeItemsMoving", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent BeforeItemsResizingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("BeforeItemsResizing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent BeforeItemsRotatingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("BeforeItemsRotating", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent CanvasBoundsChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CanvasBoundsChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ClosedEditorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ClosedEditor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ConnectionChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ConnectionChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ConnectionChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ConnectionChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent CustomCursorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomCursor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent CustomItemDragEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomItemDrag", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent CustomItemDragResultEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomItemDragResult", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent CustomItemGiveFeedbackEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomItemGiveFeedback", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent CustomItemQueryContinueDragEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomItemQueryContinueDrag", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent CustomLoadDocumentEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomLoadDocument", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent CustomLoadImageEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomLoadImage", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent CustomSaveDocumentEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomSaveDocument", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent DeletingItemsEvent = global::System.Windows.EventManager.RegisterRoutedEvent("DeletingItems", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent DocumentLoadedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("DocumentLoaded", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ExceptionMessageEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ExceptionMessage", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemBoundsChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemBoundsChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemContentChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemContentChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemCreatingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemCreating", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemDrawingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemDrawing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemInitializingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemInitializing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemsChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemsChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemsDeletingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemsDeleting", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemsMovingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemsMoving", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemsPastingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemsPasting", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemsResizingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemsResizing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ItemsRotatingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ItemsRotating", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent QueryConnectionPointsEvent = global::System.Windows.EventManager.RegisterRoutedEvent("QueryConnectionPoints", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent QueryItemDrawActionEvent = global::System.Windows.EventManager.RegisterRoutedEvent("QueryItemDrawAction", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent QueryItemEditActionEvent = global::System.Windows.EventManager.RegisterRoutedEvent("QueryItemEditAction", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent QueryItemSnappingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("QueryItemSnapping", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent QueryItemsActionEvent = global::System.Windows.EventManager.RegisterRoutedEvent("QueryItemsAction", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent RelayoutItemsCompletedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("RelayoutItemsCompleted", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent SelectionChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SelectionChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ShowingEditorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShowingEditor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ShowingOpenDialogEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShowingOpenDialog", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ShowingOpenImageDialogEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShowingOpenImageDialog", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ShowingSaveDialogEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShowingSaveDialog", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent SubordinatesHiddenEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SubordinatesHidden", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent SubordinatesHidingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SubordinatesHiding", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent SubordinatesShowingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SubordinatesShowing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent SubordinatesShownEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SubordinatesShown", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
		public static readonly global::System.Windows.RoutedEvent ZoomFactorChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ZoomFactorChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(DiagramControl));
	}
	public partial class DiagramCustomCursorEventArgs {
	}
	public partial class DiagramCustomItemDragEventArgs {
	}
	public partial class DiagramCustomItemDragResultEventArgs {
	}
	public partial class DiagramCustomItemGiveFeedbackEventArgs {
	}
	public partial class DiagramCustomItemQueryContinueDragEventArgs {
	}
	public partial class DiagramCustomLoadDocumentEventArgs {
	}
	public partial class DiagramCustomLoadImageEventArgs {
	}
	public partial class DiagramCustomSaveDocumentEventArgs {
	}
	public partial class DiagramDeletingItemsEventArgs {
	}
	public partial class DiagramDocumentLoadedEventArgs {
	}
	public partial class DiagramDrawingContext {
	}
	public partial class DiagramExceptionMessageEventArgs {
	}
	public partial class DiagramImage : global::DevExpress.Xpf.Diagram.DiagramItem {
		public static readonly global::System.Windows.DependencyProperty AllowPlaceholderProperty = global::System.Windows.DependencyProperty.Register("AllowPlaceholder", typeof(global::System.Boolean), typeof(DiagramImage));
		public static readonly global::System.Windows.DependencyProperty FlipModeProperty = global::System.Windows.DependencyProperty.Register("FlipMode", typeof(global::DevExpress.Diagram.Core.ImageFlipMode), typeof(DiagramImage));
		public static readonly global::System.Windows.DependencyProperty ImageProperty = global::System.Windows.DependencyProperty.Register("Image", typeof(global::System.Object), typeof(DiagramImage));
		public static readonly global::System.Windows.DependencyProperty ImageTransformProperty = global::System.Windows.DependencyProperty.Register("ImageTransform", typeof(global::System.Windows.Media.Transform), typeof(DiagramImage));
		public static readonly global::System.Windows.DependencyProperty PlaceholderGeometryProperty = global::System.Windows.DependencyProperty.Register("PlaceholderGeometry", typeof(global::DevExpress.Diagram.Core.ShapeGeometry), typeof(DiagramImage));
		public static readonly global::System.Windows.DependencyProperty SourceImageSizeProperty = global::System.Windows.DependencyProperty.Register("SourceImageSize", typeof(global::System.Windows.Size), typeof(DiagramImage));
		public static readonly global::System.Windows.DependencyProperty StretchModeProperty = global::System.Windows.DependencyProperty.Register("StretchMode", typeof(global::DevExpress.Diagram.Core.StretchMode), typeof(DiagramImage));
	}
	public partial class DiagramItem : global::System.Windows.Controls.Control {
		/// <summary>
		/// As on the derived item types, these properties carry no metadata or change callbacks.
		/// Selection, angle, position and stroke settings are only stored values here, and the stub
		/// item never redraws or moves when they change.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualConnectionPointsProperty = global::System.Windows.DependencyProperty.Register("ActualConnectionPoints", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty ActualPaddingProperty = global::System.Windows.DependencyProperty.Register("ActualPadding", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty AffectedByLayoutAlgorithmsProperty = global::System.Windows.DependencyProperty.Register("AffectedByLayoutAlgorithms", typeof(bool), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty AnchorsProperty = global::System.Windows.DependencyProperty.Register("Anchors", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty AngleProperty = global::System.Windows.DependencyProperty.Register("Angle", typeof(double), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty AreSubordinatesVisibleProperty = global::System.Windows.DependencyProperty.Register("AreSubordinatesVisible", typeof(bool), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty BackgroundIdProperty = global::System.Windows.DependencyProperty.Register("BackgroundId", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanAttachConnectorBeginPointProperty = global::System.Windows.DependencyProperty.Register("CanAttachConnectorBeginPoint", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanAttachConnectorEndPointProperty = global::System.Windows.DependencyProperty.Register("CanAttachConnectorEndPoint", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanChangeParentProperty = global::System.Windows.DependencyProperty.Register("CanChangeParent", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanCopyProperty = global::System.Windows.DependencyProperty.Register("CanCopy", typeof(bool), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanCopyWithoutParentProperty = global::System.Windows.DependencyProperty.Register("CanCopyWithoutParent", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanDeleteProperty = global::System.Windows.DependencyProperty.Register("CanDelete", typeof(bool), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanDeleteWithoutParentProperty = global::System.Windows.DependencyProperty.Register("CanDeleteWithoutParent", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanEditProperty = global::System.Windows.DependencyProperty.Register("CanEdit", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanHideSubordinatesProperty = global::System.Windows.DependencyProperty.Register("CanHideSubordinates", typeof(bool), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanMoveProperty = global::System.Windows.DependencyProperty.Register("CanMove", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanResizeProperty = global::System.Windows.DependencyProperty.Register("CanResize", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanRotateProperty = global::System.Windows.DependencyProperty.Register("CanRotate", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanSelectProperty = global::System.Windows.DependencyProperty.Register("CanSelect", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanSnapToOtherItemsProperty = global::System.Windows.DependencyProperty.Register("CanSnapToOtherItems", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CanSnapToThisItemProperty = global::System.Windows.DependencyProperty.Register("CanSnapToThisItem", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CollapseButtonHorizontalAlignmentProperty = global::System.Windows.DependencyProperty.Register("CollapseButtonHorizontalAlignment", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CollapseButtonOffsetProperty = global::System.Windows.DependencyProperty.Register("CollapseButtonOffset", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CollapseButtonPositionProperty = global::System.Windows.DependencyProperty.Register("CollapseButtonPosition", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CollapseButtonVerticalAlignmentProperty = global::System.Windows.DependencyProperty.Register("CollapseButtonVerticalAlignment", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CollapseButtonVisibilityModeProperty = global::System.Windows.DependencyProperty.Register("CollapseButtonVisibilityMode", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty ConnectionPointsProperty = global::System.Windows.DependencyProperty.Register("ConnectionPoints", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty CustomStyleIdProperty = global::System.Windows.DependencyProperty.Register("CustomStyleId", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty ForegroundIdProperty = global::System.Windows.DependencyProperty.Register("ForegroundId", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty IsSelectedProperty = global::System.Windows.DependencyProperty.Register("IsSelected", typeof(bool), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty IsTextEditModeProperty = global::System.Windows.DependencyProperty.Register("IsTextEditMode", typeof(bool), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty MoveWithSubordinatesProperty = global::System.Windows.DependencyProperty.Register("MoveWithSubordinates", typeof(bool), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty PositionProperty = global::System.Windows.DependencyProperty.Register("Position", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty SelectionLayerProperty = global::System.Windows.DependencyProperty.Register("SelectionLayer", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty StrokeProperty = global::System.Windows.DependencyProperty.Register("Stroke", typeof(global::System.Windows.Media.Brush), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty StrokeDashArrayProperty = global::System.Windows.DependencyProperty.Register("StrokeDashArray", typeof(global::System.Windows.Media.DoubleCollection), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty StrokeIdProperty = global::System.Windows.DependencyProperty.Register("StrokeId", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty StrokeThicknessProperty = global::System.Windows.DependencyProperty.Register("StrokeThickness", typeof(double), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty TemplateConditionProperty = global::System.Windows.DependencyProperty.Register("TemplateCondition", typeof(string), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty TemplateNameProperty = global::System.Windows.DependencyProperty.Register("TemplateName", typeof(string), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty TextAlignmentProperty = global::System.Windows.DependencyProperty.Register("TextAlignment", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty TextDecorationsProperty = global::System.Windows.DependencyProperty.Register("TextDecorations", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty ThemeStyleIdProperty = global::System.Windows.DependencyProperty.Register("ThemeStyleId", typeof(object), typeof(DiagramItem));
		public static readonly global::System.Windows.DependencyProperty WeightProperty = global::System.Windows.DependencyProperty.Register("Weight", typeof(double), typeof(DiagramItem));
	}
	public partial class DiagramItemBoundsChangedEventArgs {
	}
	public partial class DiagramItemContentChangedEventArgs {
	}
	public partial class DiagramItemCreatingEventArgs {
	}
	public partial class DiagramItemDrawingEventArgs {
	}
	public partial class DiagramItemInitializingEventArgs {
	}
	public partial class DiagramItemStyleId {
	}
	public partial class DiagramItemsChangedEventArgs {
	}
	public partial class DiagramItemsDeletingEventArgs {
	}
	public partial class DiagramItemsMovingEventArgs {
	}
	public partial class DiagramItemsPastingEventArgs {
	}
	public partial class DiagramItemsResizingEventArgs {
	}
	public partial class DiagramItemsRotatingEventArgs {
	}
	public partial class DiagramMenu : global::DevExpress.Xpf.Bars.PopupMenu {
	}
	public partial class DiagramPointCollection {
	}
	public partial class DiagramQueryConnectionPointsEventArgs {
	}
	public partial class DiagramQueryItemDrawActionEventArgs {
	}
	public partial class DiagramQueryItemEditActionEventArgs {
	}
	public partial class DiagramQueryItemSnappingEventArgs {
	}
	public partial class DiagramQueryItemsActionEventArgs {
	}
	public partial class DiagramRelayoutItemsCompletedEventArgs {
	}
	public partial class DiagramRibbonControl : global::DevExpress.Xpf.Ribbon.RibbonControl {
	}
	public partial class DiagramScrollMode {
	}
	public partial class DiagramSelectionChangedEventArgs {
	}
	public partial class DiagramShape : global::DevExpress.Xpf.Diagram.DiagramItem {
		public static readonly global::System.Windows.DependencyProperty CanChangeParameterProperty = global::System.Windows.DependencyProperty.Register("CanChangeParameter", typeof(bool), typeof(DiagramShape));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(string), typeof(DiagramShape));
		public static readonly global::System.Windows.DependencyProperty ContentBackgroundProperty = global::System.Windows.DependencyProperty.Register("ContentBackground", typeof(object), typeof(DiagramShape));
		public static readonly global::System.Windows.DependencyProperty EditorBoundsProperty = global::System.Windows.DependencyProperty.Register("EditorBounds", typeof(object), typeof(DiagramShape));
		public static readonly global::System.Windows.DependencyProperty ParametersProperty = global::System.Windows.DependencyProperty.Register("Parameters", typeof(object), typeof(DiagramShape));
		public static readonly global::System.Windows.DependencyProperty ShapeProperty = global::System.Windows.DependencyProperty.Register("Shape", typeof(global::DevExpress.Xpf.Diagram.ShapeDescription), typeof(DiagramShape));
		public static readonly global::System.Windows.DependencyProperty ShapeGeometryProperty = global::System.Windows.DependencyProperty.Register("ShapeGeometry", typeof(object), typeof(DiagramShape));
	}
	public partial class DiagramShowingEditorEventArgs {
	}
	public partial class DiagramShowingOpenDialogEventArgs {
	}
	public partial class DiagramShowingOpenImageDialogEventArgs {
	}
	public partial class DiagramShowingSaveDialogEventArgs {
	}
	public partial class DiagramStencilCollection {
	}
	public partial class DiagramSubordinatesHiddenEventArgs {
	}
	public partial class DiagramSubordinatesHidingEventArgs {
	}
	public partial class DiagramSubordinatesShowingEventArgs {
	}
	public partial class DiagramSubordinatesShownEventArgs {
	}
	public partial class DiagramZoomFactorChangedEventArgs {
	}
	public partial class IMindMapSubTreeSelector {
	}
	public partial class ISelectionLayer {
	}
	public partial class LineJumpDescription {
	}
	public partial class LineJumpPlacement {
	}
	public partial class PageBorderControl : global::System.Windows.FrameworkElement {
		public static readonly global::System.Windows.DependencyProperty LocationProperty = global::System.Windows.DependencyProperty.Register("Location", typeof(object), typeof(PageBorderControl));
		public static readonly global::System.Windows.DependencyProperty PageMarginProperty = global::System.Windows.DependencyProperty.Register("PageMargin", typeof(object), typeof(PageBorderControl));
		public static readonly global::System.Windows.DependencyProperty PageSizeProperty = global::System.Windows.DependencyProperty.Register("PageSize", typeof(object), typeof(PageBorderControl));
		public static readonly global::System.Windows.DependencyProperty PenProperty = global::System.Windows.DependencyProperty.Register("Pen", typeof(object), typeof(PageBorderControl));
		public static readonly global::System.Windows.DependencyProperty ShowPageBreaksProperty = global::System.Windows.DependencyProperty.Register("ShowPageBreaks", typeof(bool), typeof(PageBorderControl));
		public static readonly global::System.Windows.DependencyProperty ZoomFactorProperty = global::System.Windows.DependencyProperty.Register("ZoomFactor", typeof(double), typeof(PageBorderControl));
	}
	public partial class PageSetupControl : global::System.Windows.Controls.UserControl {
	}
	public partial class PointerToolDragMode {
	}
	public partial class PropertiesPanelVisibility {
	}
	public partial class ResizingMode {
	}
	public partial class ScaleCanvas : global::System.Windows.Controls.Panel {
		/// <summary>
		/// ScaleCanvas overrides neither MeasureOverride nor ArrangeOverride. It therefore keeps
		/// the base Panel layout, which measures and arranges no children, and its Position and
		/// Scale values affect nothing. The library's canvas lays its children out.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty PositionProperty = global::System.Windows.DependencyProperty.Register("Position", typeof(global::System.Windows.Point), typeof(ScaleCanvas));
		public static readonly global::System.Windows.DependencyProperty ScaleProperty = global::System.Windows.DependencyProperty.Register("Scale", typeof(double), typeof(ScaleCanvas));
	}
	public partial class ScaleItemsControl : global::System.Windows.Controls.ItemsControl {
		/// <summary>
		/// ScaleItemsControl keeps the plain ItemsControl behaviour, and nothing reads Scale. The
		/// stored value changes no item's size.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ScaleProperty = global::System.Windows.DependencyProperty.Register("Scale", typeof(double), typeof(ScaleItemsControl));
	}
	public partial class ShapeDescription {
	}
	public partial class Sides {
	}
	public partial class SplitToConnectedComponentsMode {
	}
	public partial class StencilCollection {
	}
	public partial class SubTreeDefaultSplitMode {
	}
	public partial class SugiyamaConnectorsRouting {
	}
	public partial class TipOverDirection {
	}
	public partial class TipOverOffsetMode {
	}
	public partial class ToolboxVisibility {
	}
	public partial class TreeConnectorsRouting {
	}
}
namespace DevExpress.Xpf.Diagram.Native {
	public partial class BoundsSnapLineAdorner : global::System.Windows.Controls.Control {
		/// <summary>
		/// The snap-line adorner draws nothing in this stub: Extent, From and To are only stored.
		/// The library draws a snap line between the given ends.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ExtentProperty = global::System.Windows.DependencyProperty.Register("Extent", typeof(double), typeof(BoundsSnapLineAdorner));
		public static readonly global::System.Windows.DependencyProperty FromProperty = global::System.Windows.DependencyProperty.Register("From", typeof(object), typeof(BoundsSnapLineAdorner));
		public static readonly global::System.Windows.DependencyProperty ToProperty = global::System.Windows.DependencyProperty.Register("To", typeof(object), typeof(BoundsSnapLineAdorner));
	}
	public partial class DiagramPageViewModel {
	}
	public partial class DiagramPopupToolBar : global::DevExpress.Xpf.Bars.ToolBarControl {
		public static readonly global::System.Windows.DependencyProperty HorizontalOffsetProperty = global::System.Windows.DependencyProperty.Register("HorizontalOffset", typeof(double), typeof(DiagramPopupToolBar));
		public static readonly global::System.Windows.DependencyProperty PlacementTargetProperty = global::System.Windows.DependencyProperty.Register("PlacementTarget", typeof(object), typeof(DiagramPopupToolBar));
		public static readonly global::System.Windows.DependencyProperty VerticalOffsetProperty = global::System.Windows.DependencyProperty.Register("VerticalOffset", typeof(double), typeof(DiagramPopupToolBar));
	}
	public partial class DocumentViewerItemsControl : global::DevExpress.Xpf.DocumentViewer.DocumentViewerItemsControl {
	}
	public partial class ExtendedWrapPanel : global::System.Windows.Controls.WrapPanel {
		public static readonly global::System.Windows.DependencyProperty ActualItemWidthProperty = global::System.Windows.DependencyProperty.Register("ActualItemWidth", typeof(object), typeof(ExtendedWrapPanel));
	}
	public partial class HorizontalBoundsSnapLineAdorner : global::DevExpress.Xpf.Diagram.Native.BoundsSnapLineAdorner {
	}
	public partial class LayersHost : global::System.Windows.Controls.Control {
	}
	public partial class PageControl : global::DevExpress.Xpf.DocumentViewer.PageControl {
		public static readonly global::System.Windows.DependencyProperty PageProperty = global::System.Windows.DependencyProperty.Register("Page", typeof(global::DevExpress.Xpf.Diagram.Native.DiagramPageViewModel), typeof(PageControl));
	}
	public partial class PageControlItem : global::DevExpress.Xpf.DocumentViewer.PageControlItem {
		public static readonly global::System.Windows.DependencyProperty PenProperty = global::System.Windows.DependencyProperty.Register("Pen", typeof(global::System.Windows.Media.Pen), typeof(PageControlItem));
	}
	public partial class ShapeGeometryPresenter : global::System.Windows.Controls.Control {
		/// <summary>
		/// Without metadata, StrokeThickness defaults to 0 here, and nothing reads it or Stroke,
		/// since the stub presenter renders no geometry.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty StrokeProperty = global::System.Windows.DependencyProperty.Register("Stroke", typeof(object), typeof(ShapeGeometryPresenter));
		public static readonly global::System.Windows.DependencyProperty StrokeThicknessProperty = global::System.Windows.DependencyProperty.Register("StrokeThickness", typeof(double), typeof(ShapeGeometryPresenter));
	}
	public partial class VerticalBoundsSnapLineAdorner : global::DevExpress.Xpf.Diagram.Native.BoundsSnapLineAdorner {
	}
}
