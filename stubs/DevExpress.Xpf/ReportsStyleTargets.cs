// Stand-in for the outside WPF controls library (Reports): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Reports.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner {
	public partial class IReportStorage {
	}
	public partial class PropertyGridOptions {
	}
	public partial class ReportDesignerCommands {
	}
	public partial class ReportDesignerDocument {
	}
	public partial class ReportDesignerRichEditControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty EditValueProperty = global::System.Windows.DependencyProperty.Register("EditValue", typeof(string), typeof(ReportDesignerRichEditControl));
	}
	public partial class ReportDesignerViewBase {
	}
	public partial class RibbonPageSelector : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty RibbonProperty = global::System.Windows.DependencyProperty.Register("Ribbon", typeof(object), typeof(RibbonPageSelector));
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner {
	public partial class ChartDesignerDiagramControl : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRDiagramControl {
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native {
	public partial class AddAnnotationControl : global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartDesignerGalleryControlBase {
	}
	public partial class AddChartElementGallery : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AddAnnotationControlDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("AddAnnotationControlDialogServiceTemplate", typeof(object), typeof(AddChartElementGallery));
		public static readonly global::System.Windows.DependencyProperty AddIndicatorControlDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("AddIndicatorControlDialogServiceTemplate", typeof(object), typeof(AddChartElementGallery));
		public static readonly global::System.Windows.DependencyProperty AddSeriesControlDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("AddSeriesControlDialogServiceTemplate", typeof(object), typeof(AddChartElementGallery));
		public static readonly global::System.Windows.DependencyProperty ChartNodeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ChartNode", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartNode), typeof(AddChartElementGallery));
		public static readonly global::System.Windows.DependencyProperty SelectedNodeProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectedNode", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartElementNodeBase), typeof(AddChartElementGallery));
	}
	public partial class AddIndicatorControl : global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartDesignerGalleryControlBase {
	}
	public partial class AddSeriesControl : global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartDesignerGalleryControlBase {
	}
	public partial class ArgumentDataMemberDropTargetControl : global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.DataMemberDropTargetControlBase {
	}
	public partial class ChangeSeriesViewTypeControl : global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.AddSeriesControl {
	}
	public partial class ChartDesignerGalleryControlBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty CloseWindowAfterSelectItemProperty = global::System.Windows.DependencyProperty.Register("CloseWindowAfterSelectItem", typeof(bool), typeof(ChartDesignerGalleryControlBase));
		public static readonly global::System.Windows.DependencyProperty GroupsProperty = global::System.Windows.DependencyProperty.Register("Groups", typeof(object), typeof(ChartDesignerGalleryControlBase));
		public static readonly global::System.Windows.DependencyProperty IsGroupCaptionVisibleProperty = global::System.Windows.DependencyProperty.Register("IsGroupCaptionVisible", typeof(object), typeof(ChartDesignerGalleryControlBase));
		public static readonly global::System.Windows.DependencyProperty SelectItemCommandProperty = global::System.Windows.DependencyProperty.Register("SelectItemCommand", typeof(object), typeof(ChartDesignerGalleryControlBase));
	}
	public partial class ChartDesignerLayersHost : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRLayersHost {
	}
	public partial class ChartDesignerSeriesBaseDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.ChartSeriesBaseDiagramItem {
	}
	public partial class ChartDesignerSeriesDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartDesignerSeriesBaseDiagramItem {
	}
	public partial class ChartDesignerTreeListView : global::DevExpress.Xpf.Grid.TreeListView {
		public static readonly global::System.Windows.DependencyProperty HotTrackNodeProperty = global::System.Windows.DependencyProperty.Register("HotTrackNode", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartElementNodeBase), typeof(ChartDesignerTreeListView));
		/// <summary>
		/// The stub registers this routed event but never raises it, so handlers attached through
		/// styles or templates never run. The library's tree list view raises it as row focus
		/// changes.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent FocusedRowHandleChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FocusedRowHandleChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.FocusedRowHandleChangingEventHandler), typeof(ChartDesignerTreeListView));
	}
	public partial class ChartElementGroup {
	}
	public partial class ChartElementNodeBase {
	}
	public partial class ChartNode {
	}
	public partial class ChartStructureControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty EditingChartDiagramItemProperty = global::System.Windows.DependencyProperty.Register("EditingChartDiagramItem", typeof(object), typeof(ChartStructureControl));
		public static readonly global::System.Windows.DependencyProperty HotTrackNodeProperty = global::System.Windows.DependencyProperty.Register("HotTrackNode", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartElementNodeBase), typeof(ChartStructureControl));
		public static readonly global::System.Windows.DependencyProperty ItemsProperty = global::System.Windows.DependencyProperty.Register("Items", typeof(object), typeof(ChartStructureControl));
		public static readonly global::System.Windows.DependencyProperty RootNodeProperty = global::System.Windows.DependencyProperty.Register("RootNode", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartNode), typeof(ChartStructureControl));
		public static readonly global::System.Windows.DependencyProperty SelectedNodeProperty = global::System.Windows.DependencyProperty.Register("SelectedNode", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartElementNodeBase), typeof(ChartStructureControl));
	}
	public partial class ColorDataMemberDropTargetControl : global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.DataMemberDropTargetControlBase {
	}
	public partial class DataMemberDropTargetControlBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ChartDesignerReportModelProperty = global::System.Windows.DependencyProperty.Register("ChartDesignerReportModel", typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem), typeof(DataMemberDropTargetControlBase));
		public static readonly global::System.Windows.DependencyProperty DesignerXRChartDiagramItemProperty = global::System.Windows.DependencyProperty.Register("DesignerXRChartDiagramItem", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.DesignerXRChartDiagramItem), typeof(DataMemberDropTargetControlBase));
		public static readonly global::System.Windows.DependencyProperty IsDataMemberSetProperty = global::System.Windows.DependencyProperty.Register("IsDataMemberSet", typeof(bool), typeof(DataMemberDropTargetControlBase));
		public static readonly global::System.Windows.DependencyProperty IsHotProperty = global::System.Windows.DependencyProperty.Register("IsHot", typeof(bool), typeof(DataMemberDropTargetControlBase));
		public static readonly global::System.Windows.DependencyProperty SelectedModelProperty = global::System.Windows.DependencyProperty.Register("SelectedModel", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.IXRDiagramItem), typeof(DataMemberDropTargetControlBase));
		public static readonly global::System.Windows.DependencyProperty TextProperty = global::System.Windows.DependencyProperty.Register("Text", typeof(string), typeof(DataMemberDropTargetControlBase));
	}
	public partial class DesignerXRChartDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRChartDiagramItem {
	}
	public partial class IXRDiagramItem {
	}
	public partial class SeriesDataMemberDropTargetControl : global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.DataMemberDropTargetControlBase {
	}
	public partial class SeriesPointsEditor : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty PointsProperty = global::System.Windows.DependencyProperty.Register("Points", typeof(object), typeof(SeriesPointsEditor));
		public static readonly global::System.Windows.DependencyProperty SelectedNodeProperty = global::System.Windows.DependencyProperty.Register("SelectedNode", typeof(global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.ChartElementNodeBase), typeof(SeriesPointsEditor));
		public static readonly global::System.Windows.DependencyProperty SeriesProperty = global::System.Windows.DependencyProperty.Register("Series", typeof(object), typeof(SeriesPointsEditor));
	}
	public partial class ToolTipHintDataMemberDropTargetControl : global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.DataMemberDropTargetControlBase {
	}
	public partial class ValueDataMembersDropTargetControl : global::DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.DataMemberDropTargetControlBase {
	}
	public partial class XRChartDiagramItem {
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.Data {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.DatabaseProvider {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.Editors {
	public partial class BindingData {
	}
	public partial class DirectionMode {
	}
	public partial class IDiagramItem {
	}
	public partial class ImageViewMode {
	}
	public partial class PGToggleButton : global::System.Windows.Controls.Primitives.ToggleButton {
	}
	public partial class ReportDesignerSingleSelectionCollectionEditor : global::DevExpress.Xpf.Reports.UserDesigner.Editors.SingleSelectionCollectionEditor {
		public static readonly global::System.Windows.DependencyProperty ReportModelProperty = global::System.Windows.DependencyProperty.Register("ReportModel", typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem), typeof(ReportDesignerSingleSelectionCollectionEditor));
	}
	public partial class SelectionModel<T> {
	}
	public partial class SingleSelectionCollectionEditor : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectedItem", typeof(object), typeof(SingleSelectionCollectionEditor));
	}
	public partial class SqlQueryCollectionUITypeEditor : global::DevExpress.Xpf.Reports.UserDesigner.Editors.ReportDesignerSingleSelectionCollectionEditor {
		public static readonly global::System.Windows.DependencyProperty DataSourceWizardServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("DataSourceWizardServiceTemplate", typeof(global::System.Windows.DataTemplate), typeof(SqlQueryCollectionUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty MessageBoxServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("MessageBoxServiceTemplate", typeof(global::System.Windows.DataTemplate), typeof(SqlQueryCollectionUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty SplashScreenServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("SplashScreenServiceTemplate", typeof(global::System.Windows.DataTemplate), typeof(SqlQueryCollectionUITypeEditor));
	}
	public partial class SummaryFunc {
	}
	public partial class SummaryRunning {
	}
	public partial class SummaryUITypeEditor : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty BoundFieldProperty = global::System.Windows.DependencyProperty.RegisterAttached("BoundField", typeof(global::DevExpress.Xpf.Reports.UserDesigner.Editors.BindingData), typeof(SummaryUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty EditValueProperty = global::System.Windows.DependencyProperty.RegisterAttached("EditValue", typeof(object), typeof(SummaryUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty FieldListNodesProperty = global::System.Windows.DependencyProperty.RegisterAttached("FieldListNodes", typeof(object), typeof(SummaryUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty FormatStringProperty = global::System.Windows.DependencyProperty.RegisterAttached("FormatString", typeof(string), typeof(SummaryUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty IgnoreNullValuesProperty = global::System.Windows.DependencyProperty.RegisterAttached("IgnoreNullValues", typeof(bool), typeof(SummaryUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty PreviewDataProperty = global::System.Windows.DependencyProperty.RegisterAttached("PreviewData", typeof(object), typeof(SummaryUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty PreviewResultProperty = global::System.Windows.DependencyProperty.RegisterAttached("PreviewResult", typeof(object), typeof(SummaryUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty SelectionModelProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectionModel", typeof(object), typeof(SummaryUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty SummaryFunctionProperty = global::System.Windows.DependencyProperty.RegisterAttached("SummaryFunction", typeof(global::DevExpress.Xpf.Reports.UserDesigner.Editors.SummaryFunc), typeof(SummaryUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty SummaryRunningProperty = global::System.Windows.DependencyProperty.RegisterAttached("SummaryRunning", typeof(global::DevExpress.Xpf.Reports.UserDesigner.Editors.SummaryRunning), typeof(SummaryUITypeEditor));
	}
	public partial class WatermarkUITypeEditor : global::System.Windows.Controls.Control {
		/// <summary>
		/// Every field here is registered with no property metadata, so setting one from a style
		/// runs nothing. Strings and objects start as null, bool as false, numbers as zero, and the
		/// enum-typed properties as the enum's zero value. The library's watermark editor acts on
		/// these values; this stub only stores them.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ImageProperty = global::System.Windows.DependencyProperty.Register("Image", typeof(global::System.Drawing.Image), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty ImageFileNameProperty = global::System.Windows.DependencyProperty.Register("ImageFileName", typeof(string), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty ImageHorizontalAlignmentProperty = global::System.Windows.DependencyProperty.Register("ImageHorizontalAlignment", typeof(global::System.Windows.HorizontalAlignment), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty ImageIsTiledProperty = global::System.Windows.DependencyProperty.Register("ImageIsTiled", typeof(bool), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty ImageTransparencyProperty = global::System.Windows.DependencyProperty.Register("ImageTransparency", typeof(double), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty ImageVerticalAlignmentProperty = global::System.Windows.DependencyProperty.Register("ImageVerticalAlignment", typeof(global::System.Windows.VerticalAlignment), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty ImageViewModeProperty = global::System.Windows.DependencyProperty.Register("ImageViewMode", typeof(global::DevExpress.XtraPrinting.Drawing.ImageViewMode), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty IsPageRangeProperty = global::System.Windows.DependencyProperty.Register("IsPageRange", typeof(bool), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty MessageBoxServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("MessageBoxServiceTemplate", typeof(object), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty OpenFileDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("OpenFileDialogServiceTemplate", typeof(object), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty PageRangeProperty = global::System.Windows.DependencyProperty.Register("PageRange", typeof(string), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty PageRangePlaceholderProperty = global::System.Windows.DependencyProperty.Register("PageRangePlaceholder", typeof(string), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty ReportProperty = global::System.Windows.DependencyProperty.Register("Report", typeof(object), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty ReportModelProperty = global::System.Windows.DependencyProperty.Register("ReportModel", typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty ShowBehindProperty = global::System.Windows.DependencyProperty.Register("ShowBehind", typeof(bool), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty TextProperty = global::System.Windows.DependencyProperty.Register("Text", typeof(string), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty TextDirectionProperty = global::System.Windows.DependencyProperty.Register("TextDirection", typeof(global::DevExpress.XtraPrinting.Drawing.DirectionMode), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty TextFontFamilyProperty = global::System.Windows.DependencyProperty.Register("TextFontFamily", typeof(string), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty TextFontSizeProperty = global::System.Windows.DependencyProperty.Register("TextFontSize", typeof(int), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty TextForegroundProperty = global::System.Windows.DependencyProperty.Register("TextForeground", typeof(object), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty TextIsBoldProperty = global::System.Windows.DependencyProperty.Register("TextIsBold", typeof(bool), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty TextIsItalicProperty = global::System.Windows.DependencyProperty.Register("TextIsItalic", typeof(bool), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty TextTransparencyProperty = global::System.Windows.DependencyProperty.Register("TextTransparency", typeof(double), typeof(WatermarkUITypeEditor));
		public static readonly global::System.Windows.DependencyProperty WatermarkPreviewProperty = global::System.Windows.DependencyProperty.Register("WatermarkPreview", typeof(global::System.Windows.FrameworkElement), typeof(WatermarkUITypeEditor));
	}
	public partial class XRSummary {
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.Editors.Native {
	public partial class ReportDesignerExpressionEditorControlBase : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ContextInstanceProperty = global::System.Windows.DependencyProperty.RegisterAttached("ContextInstance", typeof(global::DevExpress.Data.IDataContainerBase2), typeof(ReportDesignerExpressionEditorControlBase));
		public static readonly global::System.Windows.DependencyProperty ReportModelProperty = global::System.Windows.DependencyProperty.RegisterAttached("ReportModel", typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XtraReportDiagramItem), typeof(ReportDesignerExpressionEditorControlBase));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectedItem", typeof(global::DevExpress.Xpf.Reports.UserDesigner.FieldList.FieldListNodeBase), typeof(ReportDesignerExpressionEditorControlBase));
	}
	public partial class ReportExpressionEditorControl : global::DevExpress.Xpf.Reports.UserDesigner.Editors.Native.ReportDesignerExpressionEditorControlBase {
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.Editors.Native.ExpressionEditor {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.Editors.Native.FilterEditor {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.Expressions {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.Extensions {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.FieldList {
	public partial class FieldListNodeBase {
	}
	public partial class InteractiveReportDesignerFieldListControl : global::DevExpress.Xpf.Reports.UserDesigner.FieldList.ReportDesignerFieldListControl {
		public static readonly global::System.Windows.DependencyProperty DiagramProperty = global::System.Windows.DependencyProperty.Register("Diagram", typeof(object), typeof(InteractiveReportDesignerFieldListControl));
		public static readonly global::System.Windows.DependencyProperty ReportProperty = global::System.Windows.DependencyProperty.Register("Report", typeof(object), typeof(InteractiveReportDesignerFieldListControl));
		public static readonly global::System.Windows.DependencyProperty SelectedDiagramItemProperty = global::System.Windows.DependencyProperty.Register("SelectedDiagramItem", typeof(object), typeof(InteractiveReportDesignerFieldListControl));
	}
	public partial class ReportDesignerFieldListControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty NodesProperty = global::System.Windows.DependencyProperty.Register("Nodes", typeof(object), typeof(ReportDesignerFieldListControl));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.Register("SelectedItem", typeof(global::DevExpress.Xpf.Reports.UserDesigner.FieldList.FieldListNodeBase), typeof(ReportDesignerFieldListControl));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.Register("ShowBorder", typeof(bool), typeof(ReportDesignerFieldListControl));
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.Native {
	public partial class ChartToolTip {
	}
	public partial class ChartToolTipPropertiesExtensions : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ShowToolTipsProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowToolTips", typeof(global::DevExpress.Xpf.Reports.UserDesigner.Native.ChartToolTip), typeof(ChartToolTipPropertiesExtensions));
	}
	public partial class HierarchyCollectionViewSourceNode : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ItemsSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("ItemsSource", typeof(object), typeof(HierarchyCollectionViewSourceNode));
	}
	public partial class MarginAdder : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty Margin1Property = global::System.Windows.DependencyProperty.RegisterAttached("Margin1", typeof(object), typeof(MarginAdder));
		public static readonly global::System.Windows.DependencyProperty Margin2Property = global::System.Windows.DependencyProperty.RegisterAttached("Margin2", typeof(object), typeof(MarginAdder));
	}
	public partial class PropertyGridHelper : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DataViewProperty = global::System.Windows.DependencyProperty.RegisterAttached("DataView", typeof(object), typeof(PropertyGridHelper));
		public static readonly global::System.Windows.DependencyProperty SelectedObjectProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectedObject", typeof(object), typeof(PropertyGridHelper));
		public static readonly global::System.Windows.DependencyProperty SelectedObjectDelayedBindingProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectedObjectDelayedBinding", typeof(object), typeof(PropertyGridHelper));
		public static readonly global::System.Windows.DependencyProperty SelectedObjectInvalidatedProperty = global::System.Windows.DependencyProperty.RegisterAttached("SelectedObjectInvalidated", typeof(object), typeof(PropertyGridHelper));
	}
	public partial class ReportModelPropertiesExtensions : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ScriptsCommandBindingProviderProperty = global::System.Windows.DependencyProperty.RegisterAttached("ScriptsCommandBindingProvider", typeof(global::DevExpress.Xpf.CodeView.ViewModel.CommandBindingProvider), typeof(ReportModelPropertiesExtensions));
	}
	public partial class SizeOptimizer : global::System.Windows.Controls.Decorator {
	}
	public partial class XRScrollViewer : global::System.Windows.Controls.ScrollViewer {
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.Native.ReportExtensions {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.PivotGridDesigner {
	public partial class GroupViewModel {
	}
	public partial class PivotGridDesigner : global::System.Windows.Controls.Control {
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.PivotGridDesigner.Helpers {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.PivotGridDesigner.ViewModels {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.PivotGridDesigner.ViewModels.Fields {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.PropertyGrid {
	public partial class ReportDesignerPropertyGrid : global::DevExpress.Xpf.PropertyGrid.PropertyGridControl {
		public static readonly global::System.Windows.DependencyProperty ShowExpressionsProperty = global::System.Windows.DependencyProperty.Register("ShowExpressions", typeof(bool), typeof(ReportDesignerPropertyGrid));
		public static readonly global::System.Windows.DependencyProperty ShowFavoritePropertiesProperty = global::System.Windows.DependencyProperty.Register("ShowFavoriteProperties", typeof(bool), typeof(ReportDesignerPropertyGrid));
		public static readonly global::System.Windows.DependencyProperty TopPanelTemplateProperty = global::System.Windows.DependencyProperty.Register("TopPanelTemplate", typeof(global::System.Windows.DataTemplate), typeof(ReportDesignerPropertyGrid));
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.QueryBuilder.UI {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.ReportWizard {
	public partial class ReportWizardControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ReportProperty = global::System.Windows.DependencyProperty.RegisterAttached("Report", typeof(object), typeof(ReportWizardControl));
		/// <summary>
		/// In this stub IReportStorage is an empty class, so the property takes any instance of
		/// that class. In the library IReportStorage is an interface for saving and loading reports
		/// from the designer, and the property takes any object that implements it.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ReportStorageProperty = global::System.Windows.DependencyProperty.RegisterAttached("ReportStorage", typeof(global::DevExpress.Xpf.Reports.UserDesigner.IReportStorage), typeof(ReportWizardControl));
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram {
	public partial class AnnotationDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.SimpleXRChartElementDiagramItem {
	}
	public partial class BandControlsContainerDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.SubBandDiagramItem {
	}
	public partial class BandDiagramItemBase {
	}
	public partial class BandHeaderAdorner : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty BandKindProperty = global::System.Windows.DependencyProperty.RegisterAttached("BandKind", typeof(global::DevExpress.XtraReports.UI.BandKind), typeof(BandHeaderAdorner));
		public static readonly global::System.Windows.DependencyProperty BandNameProperty = global::System.Windows.DependencyProperty.RegisterAttached("BandName", typeof(string), typeof(BandHeaderAdorner));
		public static readonly global::System.Windows.DependencyProperty BandNestingLevelProperty = global::System.Windows.DependencyProperty.RegisterAttached("BandNestingLevel", typeof(int), typeof(BandHeaderAdorner));
		public static readonly global::System.Windows.DependencyProperty BandPanelGapProperty = global::System.Windows.DependencyProperty.RegisterAttached("BandPanelGap", typeof(double), typeof(BandHeaderAdorner));
		public static readonly global::System.Windows.DependencyProperty DiagramItemProperty = global::System.Windows.DependencyProperty.RegisterAttached("DiagramItem", typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.BandDiagramItemBase), typeof(BandHeaderAdorner));
		public static readonly global::System.Windows.DependencyProperty HeaderLevelWidthProperty = global::System.Windows.DependencyProperty.RegisterAttached("HeaderLevelWidth", typeof(double), typeof(BandHeaderAdorner));
		public static readonly global::System.Windows.DependencyProperty IsBandSelectedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsBandSelected", typeof(bool), typeof(BandHeaderAdorner));
		public static readonly global::System.Windows.DependencyProperty MaxBandNestingLevelProperty = global::System.Windows.DependencyProperty.RegisterAttached("MaxBandNestingLevel", typeof(int), typeof(BandHeaderAdorner));
	}
	public partial class BaseXRCommands {
	}
	public partial class BaseXREditorCommands {
	}
	public partial class CalculatedFieldDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRComponentDiagramItem {
		public static readonly global::System.Windows.DependencyProperty DataMemberProperty = global::System.Windows.DependencyProperty.Register("DataMember", typeof(string), typeof(CalculatedFieldDiagramItem));
		public static readonly global::System.Windows.DependencyProperty DataSourceProperty = global::System.Windows.DependencyProperty.Register("DataSource", typeof(object), typeof(CalculatedFieldDiagramItem));
	}
	public partial class ChartAxis3DDiagramItem {
	}
	public partial class ChartSeriesBaseDiagramItem : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.RegisterAttached("View", typeof(object), typeof(ChartSeriesBaseDiagramItem));
	}
	public partial class ChartSeriesPointDiagramItem {
	}
	public partial class ChartSeriesTitleDiagramItem {
	}
	public partial class ChartSimpleDiagramSeriesViewBaseDiagramItem {
	}
	public partial class ChartSwiftPlotDiagramDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.ChartXYDiagram2DDiagramItem {
	}
	public partial class ChartXYDiagram2DDiagramItem {
	}
	public partial class ChartXYDiagram3DDiagramItem {
	}
	public partial class ChartXYDiagramDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.ChartXYDiagram2DDiagramItem {
	}
	public partial class ChartXYDiagramPaneDiagramItem {
	}
	public partial class DetailBandDiagramItem {
	}
	public partial class DetailReportBandDiagramItem : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty DataMemberProperty = global::System.Windows.DependencyProperty.RegisterAttached("DataMember", typeof(string), typeof(DetailReportBandDiagramItem));
		public static readonly global::System.Windows.DependencyProperty DataSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("DataSource", typeof(object), typeof(DetailReportBandDiagramItem));
	}
	public partial class GroupFooterBandDiagramItem {
	}
	public partial class GroupHeaderBandDiagramItem {
	}
	public partial class ILayoutProperties {
	}
	public partial class PageFooterBandDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.PageHeaderBandDiagramItem {
	}
	public partial class PageHeaderBandDiagramItem {
	}
	public partial class ParameterDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.SimpleXRComponentDiagramItem {
		public static readonly global::System.Windows.DependencyProperty TypeProperty = global::System.Windows.DependencyProperty.Register("Type", typeof(global::System.Type), typeof(ParameterDiagramItem));
	}
	public partial class RadarDiagramDiagramItem {
	}
	public partial class ReportFooterBandDiagramItem {
	}
	public partial class ReportHeaderBandDiagramItem {
	}
	public partial class SimpleXRChartElementDiagramItem {
	}
	public partial class SimpleXRComponentDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRComponentDiagramItem {
	}
	public partial class SimpleXRControlDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.SimpleXRControlDiagramItemBase {
	}
	public partial class SimpleXRControlDiagramItemBase {
	}
	public partial class SubBandDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.BandDiagramItemBase {
	}
	public partial class TextItemAspect : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsMultilineProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsMultiline", typeof(bool), typeof(TextItemAspect));
		public static readonly global::System.Windows.DependencyProperty IsTextItemProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsTextItem", typeof(bool), typeof(TextItemAspect));
		public static readonly global::System.Windows.DependencyProperty LinesProperty = global::System.Windows.DependencyProperty.RegisterAttached("Lines", typeof(object), typeof(TextItemAspect));
		public static readonly global::System.Windows.DependencyProperty TextProperty = global::System.Windows.DependencyProperty.RegisterAttached("Text", typeof(string), typeof(TextItemAspect));
	}
	public partial class XRChartDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRDiagramLogicRootItem {
		public static readonly global::System.Windows.DependencyProperty ChartDesignerDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("ChartDesignerDialogServiceTemplate", typeof(object), typeof(XRChartDiagramItem));
	}
	public partial class XRComponentDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRComponentDiagramItemBase {
	}
	public partial class XRComponentDiagramItemBase : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRObjectDiagramItem {
		public static readonly global::System.Windows.DependencyProperty ControlNameProperty = global::System.Windows.DependencyProperty.Register("ControlName", typeof(string), typeof(XRComponentDiagramItemBase));
	}
	public partial class XRControlDiagramContainer {
	}
	public partial class XRDiagramControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty BandHeaderLevelWidthProperty = global::System.Windows.DependencyProperty.RegisterAttached("BandHeaderLevelWidth", typeof(double), typeof(XRDiagramControl));
		public static readonly global::System.Windows.DependencyProperty MaxBandNestingLevelProperty = global::System.Windows.DependencyProperty.RegisterAttached("MaxBandNestingLevel", typeof(int), typeof(XRDiagramControl));
		public static readonly global::System.Windows.DependencyProperty RootMarginsVisibilityProperty = global::System.Windows.DependencyProperty.RegisterAttached("RootMarginsVisibility", typeof(global::System.Windows.Visibility), typeof(XRDiagramControl));
		public static readonly global::System.Windows.DependencyProperty RulerWidthProperty = global::System.Windows.DependencyProperty.RegisterAttached("RulerWidth", typeof(double), typeof(XRDiagramControl));
		public static readonly global::System.Windows.DependencyProperty ShowFavoritePropertiesProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowFavoriteProperties", typeof(bool), typeof(XRDiagramControl));
		public static readonly global::System.Windows.DependencyProperty StatusInfoProperty = global::System.Windows.DependencyProperty.RegisterAttached("StatusInfo", typeof(string), typeof(XRDiagramControl));
		public static readonly global::System.Windows.DependencyProperty XRCommandsProperty = global::System.Windows.DependencyProperty.RegisterAttached("XRCommands", typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.BaseXRCommands), typeof(XRDiagramControl));
		public static readonly global::System.Windows.DependencyProperty XREditorCommandsProperty = global::System.Windows.DependencyProperty.RegisterAttached("XREditorCommands", typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.BaseXREditorCommands), typeof(XRDiagramControl));
	}
	public partial class XRDiagramItem : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty XRObjectBaseProperty = global::System.Windows.DependencyProperty.Register("XRObjectBase", typeof(object), typeof(XRDiagramItem));
	}
	public partial class XRDiagramItemBase : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty BandCollapsedProperty = global::System.Windows.DependencyProperty.RegisterAttached("BandCollapsed", typeof(bool), typeof(XRDiagramItemBase));
		public static readonly global::System.Windows.DependencyProperty BandContentVisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("BandContentVisible", typeof(bool), typeof(XRDiagramItemBase));
		public static readonly global::System.Windows.DependencyProperty BandHeaderVisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("BandHeaderVisible", typeof(bool), typeof(XRDiagramItemBase));
		public static readonly global::System.Windows.DependencyProperty ContextMenuProperty = global::System.Windows.DependencyProperty.RegisterAttached("ContextMenu", typeof(object), typeof(XRDiagramItemBase));
		public static readonly global::System.Windows.DependencyProperty ContextMenuTemplateProperty = global::System.Windows.DependencyProperty.RegisterAttached("ContextMenuTemplate", typeof(object), typeof(XRDiagramItemBase));
		public static readonly global::System.Windows.DependencyProperty LayoutPropertiesProperty = global::System.Windows.DependencyProperty.RegisterAttached("LayoutProperties", typeof(global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.ILayoutProperties), typeof(XRDiagramItemBase));
		public static readonly global::System.Windows.DependencyProperty OnAttachItemCallbackProperty = global::System.Windows.DependencyProperty.RegisterAttached("OnAttachItemCallback", typeof(object), typeof(XRDiagramItemBase));
		public static readonly global::System.Windows.DependencyProperty OnDetachItemCallbackProperty = global::System.Windows.DependencyProperty.RegisterAttached("OnDetachItemCallback", typeof(object), typeof(XRDiagramItemBase));
		public static readonly global::System.Windows.DependencyProperty OnIsSelectedChangedActionProperty = global::System.Windows.DependencyProperty.RegisterAttached("OnIsSelectedChangedAction", typeof(object), typeof(XRDiagramItemBase));
		public static readonly global::System.Windows.DependencyProperty ShowBindingIconProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowBindingIcon", typeof(bool), typeof(XRDiagramItemBase));
		public static readonly global::System.Windows.DependencyProperty ShowBordersProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowBorders", typeof(bool), typeof(XRDiagramItemBase));
	}
	public partial class XRDiagramList : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.RegisterAttached("Orientation", typeof(object), typeof(XRDiagramList));
	}
	public partial class XRDiagramLogicRootItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.SimpleXRControlDiagramItemBase {
	}
	public partial class XRLayersHost : global::System.Windows.Controls.Control {
	}
	public partial class XRObjectDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.XRDiagramItem {
	}
	public partial class XRPictureBoxDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.SimpleXRControlDiagramItemBase {
		public static readonly global::System.Windows.DependencyProperty ImageProperty = global::System.Windows.DependencyProperty.Register("Image", typeof(object), typeof(XRPictureBoxDiagramItem));
		public static readonly global::System.Windows.DependencyProperty ImageUrlProperty = global::System.Windows.DependencyProperty.Register("ImageUrl", typeof(string), typeof(XRPictureBoxDiagramItem));
		public static readonly global::System.Windows.DependencyProperty ShowIconProperty = global::System.Windows.DependencyProperty.Register("ShowIcon", typeof(bool), typeof(XRPictureBoxDiagramItem));
		public static readonly global::System.Windows.DependencyProperty SizingProperty = global::System.Windows.DependencyProperty.Register("Sizing", typeof(object), typeof(XRPictureBoxDiagramItem));
	}
	public partial class XRSubreportDiagramItem : global::DevExpress.Xpf.Reports.UserDesigner.XRDiagram.SimpleXRControlDiagramItemBase {
		public static readonly global::System.Windows.DependencyProperty ReportSourceProperty = global::System.Windows.DependencyProperty.Register("ReportSource", typeof(object), typeof(XRSubreportDiagramItem));
		public static readonly global::System.Windows.DependencyProperty ReportSourceUrlProperty = global::System.Windows.DependencyProperty.Register("ReportSourceUrl", typeof(string), typeof(XRSubreportDiagramItem));
	}
	public partial class XYDiagram2DSeriesViewBaseDiagramItem {
	}
	public partial class XtraReportDiagramItem {
	}
	public partial class XtraReportSmartTagAdorner {
	}
}
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.Layout {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
