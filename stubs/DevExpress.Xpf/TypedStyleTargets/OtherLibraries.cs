// Stand-in for the outside WPF controls library (Other): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed; an assembly of its own that only 015 references, because some of these names, such as the diagram namespaces, would hide or clash with names the other WPF fragments use).
namespace DevExpress.Diagram.Core {
	public partial class Alignment {
	}
	public partial class ArrowDescription {
	}
	public partial class CanvasSizeMode {
	}
	public partial class CollapseButtonVisibilityMode {
	}
	public partial class ConnectorPointRestrictions {
	}
	public partial class ConnectorType {
	}
	public partial class DiagramItemStyleId {
	}
	public partial class DiagramPointCollection {
	}
	public partial class DiagramScrollMode {
	}
	public partial class DiagramStencilCollection {
	}
	public partial class DiagramTheme {
	}
	public enum DiagramThemeColorId { }
	public partial class DiagramTool {
	}
	public partial class IDiagramControl {
	}
	public partial class IDiagramItem {
	}
	public partial class ISelectionLayer {
	}
	public partial class ImageFlipMode {
	}
	public partial class LineJumpDescription {
	}
	public partial class LineJumpPlacement {
	}
	public partial class MeasureUnit {
	}
	public partial class OrientationKind {
	}
	public partial class PointerToolDragMode {
	}
	public partial class PropertiesPanelVisibility {
	}
	public partial class ResizingMode {
	}
	public partial class SelectionModel<T> {
	}
	public partial class SelectionToolsModel<T> {
	}
	public partial class ShapeGeometry {
	}
	public partial class Sides {
	}
	public partial class StencilCollection {
	}
	public partial class StretchMode {
	}
	public partial class ToolboxVisibility {
	}
}
namespace DevExpress.Diagram.Core.Layout {
	public partial class CircularLayoutOrder {
	}
	public partial class IMindMapSubTreeSelector {
	}
	public partial class LayoutDirection {
	}
	public partial class SplitToConnectedComponentsMode {
	}
	public partial class SubTreeDefaultSplitMode {
	}
	public partial class SugiyamaConnectorsRouting {
	}
	public partial class TipOverDirection {
	}
	public partial class TipOverOffsetMode {
	}
	public partial class TreeConnectorsRouting {
	}
}
namespace DevExpress.Diagram.Core.Native {
	public partial class IMultiModel {
	}
}
namespace DevExpress.XtraScheduler {
	public partial class NavigationButtonVisibility {
	}
}
