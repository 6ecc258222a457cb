// Stand-in for the outside WPF controls library (Grid): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Grid {
	/// <summary>
	/// This filter enum and the five after it declare no members in this stub, so no named filter
	/// value can be written for them. DevExpress defines them as flag enums with named filter
	/// members.
	/// </summary>
	public enum AllowedAnyOfFilters { }
	public enum AllowedBetweenFilters { }
	public enum AllowedBinaryFilters { }
	public enum AllowedDateTimeFilters { }
	public enum AllowedTotalSummaries { }
	public enum AllowedUnaryFilters { }
	public partial class AutoGenerateColumnsMode {
	}
	/// <summary>
	/// Every event-handler delegate in this stub takes plain System.EventArgs. DevExpress gives
	/// each of these delegates a grid-specific event-arguments class, so a handler written against
	/// these signatures sees none of the fields the real arguments carry.
	/// </summary>
	public delegate void AutoGeneratingColumnEventHandler(object sender, global::System.EventArgs e);
	public partial class BandBase : global::DevExpress.Xpf.Grid.BaseColumn {
		public static readonly global::System.Windows.DependencyProperty ActualPrintBandHeaderStyleProperty = global::System.Windows.DependencyProperty.Register("ActualPrintBandHeaderStyle", typeof(global::System.Windows.Style), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty BandCellSeparatorColorProperty = global::System.Windows.DependencyProperty.Register("BandCellSeparatorColor", typeof(global::System.Windows.Media.Brush), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty BandGeneratorStyleProperty = global::System.Windows.DependencyProperty.Register("BandGeneratorStyle", typeof(global::System.Windows.Style), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty BandGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("BandGeneratorTemplate", typeof(global::System.Windows.DataTemplate), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty BandGeneratorTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("BandGeneratorTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty BandHeaderSeparatorColorProperty = global::System.Windows.DependencyProperty.Register("BandHeaderSeparatorColor", typeof(global::System.Windows.Media.Brush), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty BandSeparatorWidthProperty = global::System.Windows.DependencyProperty.Register("BandSeparatorWidth", typeof(object), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty BandSerializationNameProperty = global::System.Windows.DependencyProperty.Register("BandSerializationName", typeof(string), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty BandsSourceProperty = global::System.Windows.DependencyProperty.Register("BandsSource", typeof(global::System.Collections.IEnumerable), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty ColumnGeneratorStyleProperty = global::System.Windows.DependencyProperty.Register("ColumnGeneratorStyle", typeof(global::System.Windows.Style), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty ColumnGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("ColumnGeneratorTemplate", typeof(global::System.Windows.DataTemplate), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty ColumnGeneratorTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ColumnGeneratorTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty ColumnsSourceProperty = global::System.Windows.DependencyProperty.Register("ColumnsSource", typeof(global::System.Collections.IEnumerable), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty GridColumnProperty = global::System.Windows.DependencyProperty.Register("GridColumn", typeof(int), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty GridRowProperty = global::System.Windows.DependencyProperty.Register("GridRow", typeof(int), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty OverlayHeaderByChildrenProperty = global::System.Windows.DependencyProperty.Register("OverlayHeaderByChildren", typeof(bool), typeof(BandBase));
		public static readonly global::System.Windows.DependencyProperty PrintBandHeaderStyleProperty = global::System.Windows.DependencyProperty.Register("PrintBandHeaderStyle", typeof(global::System.Windows.Style), typeof(BandBase));
	}
	public partial class BaseColumn : global::DevExpress.Xpf.Core.DXFrameworkContentElement {
		/// <summary>
		/// Every dependency property in this stub is registered without metadata. Each one starts
		/// at the CLR default of its declared type (null, false or 0), has no validation and runs
		/// no change callback. DevExpress registers its grid properties with defaults and change
		/// handlers that update the layout.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualAllowMovingProperty = global::System.Windows.DependencyProperty.Register("ActualAllowMoving", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualAllowResizingProperty = global::System.Windows.DependencyProperty.Register("ActualAllowResizing", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualBandCellLeftSeparatorColorProperty = global::System.Windows.DependencyProperty.Register("ActualBandCellLeftSeparatorColor", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualBandCellRightSeparatorColorProperty = global::System.Windows.DependencyProperty.Register("ActualBandCellRightSeparatorColor", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualBandHeaderLeftSeparatorColorProperty = global::System.Windows.DependencyProperty.Register("ActualBandHeaderLeftSeparatorColor", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualBandHeaderRightSeparatorColorProperty = global::System.Windows.DependencyProperty.Register("ActualBandHeaderRightSeparatorColor", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualBandLeftSeparatorWidthProperty = global::System.Windows.DependencyProperty.Register("ActualBandLeftSeparatorWidth", typeof(double), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualBandRightSeparatorWidthProperty = global::System.Windows.DependencyProperty.Register("ActualBandRightSeparatorWidth", typeof(double), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualCellToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualCellToolTipTemplate", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualCollectionIndexProperty = global::System.Windows.DependencyProperty.Register("ActualCollectionIndex", typeof(int), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderTemplateSelector", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderToolTipTemplate", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderWidthProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderWidth", typeof(double), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ActualVisibleIndexProperty = global::System.Windows.DependencyProperty.Register("ActualVisibleIndex", typeof(int), typeof(BaseColumn));
		/// <summary>
		/// ActualWidth is an ordinary writable property here that nothing computes, so it holds 0
		/// unless set. In DevExpress it is read-only and the grid fills it in during layout.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualWidthProperty = global::System.Windows.DependencyProperty.Register("ActualWidth", typeof(double), typeof(BaseColumn));
		/// <summary>
		/// AllowBestFit, AllowMoving and AllowResizing are typed object here, so any value is
		/// accepted and the default is null. In DevExpress these three take DefaultBoolean values.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowBestFitProperty = global::System.Windows.DependencyProperty.Register("AllowBestFit", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty AllowMovingProperty = global::System.Windows.DependencyProperty.Register("AllowMoving", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty AllowPrintingProperty = global::System.Windows.DependencyProperty.Register("AllowPrinting", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty AllowResizingProperty = global::System.Windows.DependencyProperty.Register("AllowResizing", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty AllowSearchHeaderHighlightingProperty = global::System.Windows.DependencyProperty.Register("AllowSearchHeaderHighlighting", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty BestFitWidthProperty = global::System.Windows.DependencyProperty.Register("BestFitWidth", typeof(double), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty CellToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("CellToolTipTemplate", typeof(object), typeof(BaseColumn));
		/// <summary>
		/// ColumnPosition is an empty class in this stub, not the enum DevExpress defines. This
		/// property therefore defaults to null, and no position value can be given to it.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ColumnPositionProperty = global::System.Windows.DependencyProperty.Register("ColumnPosition", typeof(global::DevExpress.Xpf.Grid.ColumnPosition), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty FixedProperty = global::System.Windows.DependencyProperty.Register("Fixed", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty FixedWidthProperty = global::System.Windows.DependencyProperty.Register("FixedWidth", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HasBottomElementProperty = global::System.Windows.DependencyProperty.Register("HasBottomElement", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HasLeftSiblingProperty = global::System.Windows.DependencyProperty.Register("HasLeftSibling", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HasRightSiblingProperty = global::System.Windows.DependencyProperty.Register("HasRightSibling", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HasTopElementProperty = global::System.Windows.DependencyProperty.Register("HasTopElement", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HeaderProperty = global::System.Windows.DependencyProperty.Register("Header", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HeaderCaptionProperty = global::System.Windows.DependencyProperty.Register("HeaderCaption", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HeaderImageStyleProperty = global::System.Windows.DependencyProperty.Register("HeaderImageStyle", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HeaderStyleProperty = global::System.Windows.DependencyProperty.Register("HeaderStyle", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("HeaderTemplate", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("HeaderTemplateSelector", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HeaderToolTipProperty = global::System.Windows.DependencyProperty.Register("HeaderToolTip", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HeaderToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("HeaderToolTipTemplate", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty HorizontalHeaderContentAlignmentProperty = global::System.Windows.DependencyProperty.Register("HorizontalHeaderContentAlignment", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ImageProperty = global::System.Windows.DependencyProperty.Register("Image", typeof(object), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ImageAlignmentProperty = global::System.Windows.DependencyProperty.Register("ImageAlignment", typeof(global::System.Drawing.StringAlignment), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty IsAutoGeneratedProperty = global::System.Windows.DependencyProperty.Register("IsAutoGenerated", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty MaxWidthProperty = global::System.Windows.DependencyProperty.Register("MaxWidth", typeof(double), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty MinWidthProperty = global::System.Windows.DependencyProperty.Register("MinWidth", typeof(double), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty ParentBandProperty = global::System.Windows.DependencyProperty.Register("ParentBand", typeof(global::DevExpress.Xpf.Grid.BandBase), typeof(BaseColumn));
		/// <summary>
		/// Because the stub registers Visible with no metadata, a column here starts with Visible
		/// false. A DevExpress column starts visible.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(bool), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty VisibleIndexProperty = global::System.Windows.DependencyProperty.Register("VisibleIndex", typeof(int), typeof(BaseColumn));
		public static readonly global::System.Windows.DependencyProperty WidthProperty = global::System.Windows.DependencyProperty.Register("Width", typeof(object), typeof(BaseColumn));
	}
	public partial class BestFitArea {
	}
	public partial class CardLayout {
	}
	public partial class CardViewSelectMode {
	}
	public enum ClauseType { }
	public partial class ClipboardCopyMode {
	}
	public partial class ClipboardCopyOptions {
	}
	public partial class ClipboardMode {
	}
	public partial class CollapsedCardOrientation {
	}
	public partial class ColumnChooserColumnDisplayMode {
	}
	public partial class ColumnFilterPopupMode {
	}
	public delegate void ColumnHeaderClickEventHandler(object sender, global::System.EventArgs e);
	public partial class ColumnHeaderDockPanel : global::System.Windows.Controls.Panel {
		public static readonly global::System.Windows.DependencyProperty ContainerAlignmentProperty = global::System.Windows.DependencyProperty.Register("ContainerAlignment", typeof(object), typeof(ColumnHeaderDockPanel));
		public static readonly global::System.Windows.DependencyProperty ContentMarginProperty = global::System.Windows.DependencyProperty.Register("ContentMargin", typeof(object), typeof(ColumnHeaderDockPanel));
	}
	public partial class ColumnHeaderLayout {
	}
	public partial class ColumnHeaderPanel : global::System.Windows.Controls.Control {
	}
	public partial class ColumnPosition {
	}
	public partial class ColumnSortClearMode {
	}
	public partial class CompactFilterElementShowMode {
	}
	public partial class CompactPanelShowMode {
	}
	public partial class CompactSortElementShowMode {
	}
	public partial class ContentDetailDescriptor : global::DevExpress.Xpf.Grid.DetailDescriptorBase {
		public static readonly global::System.Windows.DependencyProperty HeaderContentProperty = global::System.Windows.DependencyProperty.Register("HeaderContent", typeof(object), typeof(ContentDetailDescriptor));
	}
	public delegate void CopyingToClipboardEventHandler(object sender, global::System.EventArgs e);
	public delegate void CurrentColumnChangedEventHandler(object sender, global::System.EventArgs e);
	public delegate void CurrentItemChangedEventHandler(object sender, global::System.EventArgs e);
	public delegate void CustomBestFitEventHandler(object sender, global::System.EventArgs e);
	public delegate void CustomFilterDisplayTextEventHandler(object sender, global::System.EventArgs e);
	public delegate void CustomGroupDisplayTextEventHandler(object sender, global::System.EventArgs e);
	public delegate void CustomScrollAnimationEventHandler(object sender, global::System.EventArgs e);
	public delegate void CustomUniqueValuesEventHandler(object sender, global::System.EventArgs e);
	public partial class DataControlDetailDescriptor : global::DevExpress.Xpf.Grid.DetailDescriptorBase {
		public static readonly global::System.Windows.DependencyProperty DataControlProperty = global::System.Windows.DependencyProperty.Register("DataControl", typeof(object), typeof(DataControlDetailDescriptor));
		public static readonly global::System.Windows.DependencyProperty HeaderContentProperty = global::System.Windows.DependencyProperty.Register("HeaderContent", typeof(object), typeof(DataControlDetailDescriptor));
		public static readonly global::System.Windows.DependencyProperty ItemsSourcePathProperty = global::System.Windows.DependencyProperty.Register("ItemsSourcePath", typeof(string), typeof(DataControlDetailDescriptor));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceValueConverterProperty = global::System.Windows.DependencyProperty.Register("ItemsSourceValueConverter", typeof(global::System.Windows.Data.IValueConverter), typeof(DataControlDetailDescriptor));
		public static readonly global::System.Windows.DependencyProperty ParentPathProperty = global::System.Windows.DependencyProperty.Register("ParentPath", typeof(string), typeof(DataControlDetailDescriptor));
	}
	public partial class DataPresenterBase : global::System.Windows.Controls.ContentControl {
	}
	public partial class DesignTimeSelectionControl : global::System.Windows.Controls.Control {
	}
	public partial class DetailControlPartContainer : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty DetailDescriptorProperty = global::System.Windows.DependencyProperty.Register("DetailDescriptor", typeof(global::DevExpress.Xpf.Grid.DetailDescriptorBase), typeof(DetailControlPartContainer));
		public static readonly global::System.Windows.DependencyProperty DetailPartTemplateProperty = global::System.Windows.DependencyProperty.Register("DetailPartTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(DetailControlPartContainer));
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.Register("View", typeof(object), typeof(DetailControlPartContainer));
	}
	public partial class DetailDescriptorBase : global::DevExpress.Xpf.Core.DXFrameworkContentElement {
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(DetailDescriptorBase));
		public static readonly global::System.Windows.DependencyProperty HeaderContentTemplateProperty = global::System.Windows.DependencyProperty.Register("HeaderContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(DetailDescriptorBase));
		public static readonly global::System.Windows.DependencyProperty MarginProperty = global::System.Windows.DependencyProperty.Register("Margin", typeof(global::System.Windows.Thickness), typeof(DetailDescriptorBase));
		public static readonly global::System.Windows.DependencyProperty ShowHeaderProperty = global::System.Windows.DependencyProperty.Register("ShowHeader", typeof(bool), typeof(DetailDescriptorBase));
	}
	public partial class DetailDescriptorSelector : global::DevExpress.Xpf.Grid.MultiDetailDescriptorBase {
	}
	public partial class DetailHeaderControlBase : global::DevExpress.Xpf.Grid.DetailRowControlBase {
		public static readonly global::System.Windows.DependencyProperty DetailDescriptorProperty = global::System.Windows.DependencyProperty.Register("DetailDescriptor", typeof(global::DevExpress.Xpf.Grid.DetailDescriptorBase), typeof(DetailHeaderControlBase));
		public static readonly global::System.Windows.DependencyProperty ShowBottomLineProperty = global::System.Windows.DependencyProperty.Register("ShowBottomLine", typeof(bool), typeof(DetailHeaderControlBase));
		public static readonly global::System.Windows.DependencyProperty ShowLastDetailMarginProperty = global::System.Windows.DependencyProperty.Register("ShowLastDetailMargin", typeof(bool), typeof(DetailHeaderControlBase));
	}
	public partial class DetailRowContentPresenter : global::System.Windows.Controls.ContentPresenter {
		public static readonly global::System.Windows.DependencyProperty MasterRowDataProperty = global::System.Windows.DependencyProperty.Register("MasterRowData", typeof(object), typeof(DetailRowContentPresenter));
	}
	public partial class DetailRowControlBase : global::System.Windows.Controls.ContentControl {
		public static readonly global::System.Windows.DependencyProperty MasterRowDataProperty = global::System.Windows.DependencyProperty.Register("MasterRowData", typeof(object), typeof(DetailRowControlBase));
	}
	public partial class DetailTabHeadersControlBase : global::DevExpress.Xpf.Grid.DetailHeaderControlBase {
	}
	public partial class EditFormPostMode {
	}
	public partial class EditFormShowMode {
	}
	public partial class EditorButtonShowMode {
	}
	public delegate void EditorEventHandler(object sender, global::System.EventArgs e);
	public partial class EmptyDetailRowControl : global::DevExpress.Xpf.Grid.DetailRowControlBase {
	}
	public partial class ErrorsWatchMode {
	}
	public partial class ExpandButtonColumnHeader {
	}
	public partial class ExtendedColumnChooserRowMarginControl : global::DevExpress.Xpf.Grid.RowMarginControl {
	}
	public delegate void FilterEditorEventHandler(object sender, global::System.EventArgs e);
	public delegate void FilterGroupSortChangingEventHandler(object sender, global::System.EventArgs e);
	public delegate void FilterPopupEventHandler(object sender, global::System.EventArgs e);
	public partial class FilterPopupMode {
	}
	public partial class FitColumnHeader {
	}
	public partial class FixedTotalSummaryContainerControl : global::System.Windows.Controls.ContentControl {
	}
	public partial class FixedTotalSummaryItemsControl : global::System.Windows.Controls.ItemsControl {
	}
	public partial class FixedTotalSummaryItemsTextBlock : global::System.Windows.Controls.ContentControl {
		public static readonly global::System.Windows.DependencyProperty FixedTotalSummaryElementStyleProperty = global::System.Windows.DependencyProperty.Register("FixedTotalSummaryElementStyle", typeof(global::System.Windows.Style), typeof(FixedTotalSummaryItemsTextBlock));
		public static readonly global::System.Windows.DependencyProperty SummaryTextProperty = global::System.Windows.DependencyProperty.Register("SummaryText", typeof(global::System.String), typeof(FixedTotalSummaryItemsTextBlock));
		public static readonly global::System.Windows.DependencyProperty SummaryTextInfoProperty = global::System.Windows.DependencyProperty.Register("SummaryTextInfo", typeof(global::DevExpress.Xpf.Grid.InlineCollectionInfo), typeof(FixedTotalSummaryItemsTextBlock));
		public static readonly global::System.Windows.DependencyProperty TotalSummariesSourceProperty = global::System.Windows.DependencyProperty.Register("TotalSummariesSource", typeof(object), typeof(FixedTotalSummaryItemsTextBlock));
	}
	public delegate void FocusedRowHandleChangedEventHandler(object sender, global::System.EventArgs e);
	public delegate void FocusedRowHandleChangingEventHandler(object sender, global::System.EventArgs e);
	public delegate void FocusedViewChangedEventHandler(object sender, global::System.EventArgs e);
	public partial class FooterMarginControl : global::DevExpress.Xpf.Grid.RowMarginControlBase {
		public static readonly global::System.Windows.DependencyProperty ScrollingMarginProperty = global::System.Windows.DependencyProperty.Register("ScrollingMargin", typeof(object), typeof(FooterMarginControl));
		public static readonly global::System.Windows.DependencyProperty ShowHorizontalLinesProperty = global::System.Windows.DependencyProperty.Register("ShowHorizontalLines", typeof(global::System.Boolean), typeof(FooterMarginControl));
	}
	public partial class GridControlBandsLayout {
	}
	public partial class GridDataControlBase : global::DevExpress.Xpf.Grid.DataControlBase {
	}
	public partial class GridDataViewBase : global::DevExpress.Xpf.Grid.DataViewBase {
	}
	public delegate void GridMenuEventHandler(object sender, global::System.EventArgs e);
	public partial class GridRuntimeStringCollection {
	}
	public delegate void GridSelectionChangedEventHandler(object sender, global::System.EventArgs e);
	public partial class GridTotalSummary : global::System.Windows.Controls.ContentControl {
	}
	public partial class GridTotalSummaryData {
	}
	public partial class GroupSummaryDisplayMode {
	}
	public partial class HeaderContentControl : global::DevExpress.Xpf.Core.XPFContentControl {
	}
	public partial class HeaderImageControl : global::System.Windows.Controls.ContentControl {
		public static readonly global::System.Windows.DependencyProperty ImageProperty = global::System.Windows.DependencyProperty.Register("Image", typeof(object), typeof(HeaderImageControl));
		public static readonly global::System.Windows.DependencyProperty ImageStyleProperty = global::System.Windows.DependencyProperty.Register("ImageStyle", typeof(object), typeof(HeaderImageControl));
	}
	public partial class HeaderPosition {
	}
	public partial class HeaderPresenterType {
	}
	public partial class INotifyCurrentViewChanged {
	}
	public partial class IncrementalSearchMode {
	}
	public partial class IndentScroller : global::System.Windows.Controls.Control {
	}
	public partial class IndentsPanel : global::System.Windows.Controls.Panel {
		public static readonly global::System.Windows.DependencyProperty RowIndentProperty = global::System.Windows.DependencyProperty.Register("RowIndent", typeof(global::System.Double), typeof(IndentsPanel));
	}
	public partial class IndicatorColumnHeader {
	}
	public partial class InlineCollectionInfo {
	}
	public delegate void InvalidRowExceptionEventHandler(object sender, global::System.EventArgs e);
	public delegate void ItemsSourceChangedEventHandler(object sender, global::System.EventArgs e);
	public partial class ItemsSourceErrorInfoShowMode {
	}
	public partial class LocalizationDescriptor {
	}
	public partial class MergedGroupingMode {
	}
	public partial class MultiDetailDescriptor : global::DevExpress.Xpf.Grid.MultiDetailDescriptorBase {
	}
	public partial class MultiDetailDescriptorBase : global::DevExpress.Xpf.Grid.ContentDetailDescriptor {
	}
	public partial class NavigatorButtonType {
	}
	public partial class PasteMode {
	}
	public delegate void PastingFromClipboardEventHandler(object sender, global::System.EventArgs e);
	public partial class PostConfirmationMode {
	}
	public delegate void RowAllowEventHandler(object sender, global::System.EventArgs e);
	public delegate void RowAnimationEventHandler(object sender, global::System.EventArgs e);
	public partial class RowAnimationKind {
	}
	public partial class RowDetailsVisibilityMode {
	}
	public delegate void RowDoubleClickEventHandler(object sender, global::System.EventArgs e);
	public partial class RowFixingPosition {
	}
	public partial class RowMarginControl : global::DevExpress.Xpf.Grid.RowMarginControlBase {
		public static readonly global::System.Windows.DependencyProperty IsReadyProperty = global::System.Windows.DependencyProperty.Register("IsReady", typeof(bool), typeof(RowMarginControl));
	}
	public partial class RowMarginControlBase : global::DevExpress.Xpf.Grid.RowOffsetBase {
		public static readonly global::System.Windows.DependencyProperty FadeSelectionProperty = global::System.Windows.DependencyProperty.Register("FadeSelection", typeof(bool), typeof(RowMarginControlBase));
		public static readonly global::System.Windows.DependencyProperty IsAlternateRowProperty = global::System.Windows.DependencyProperty.Register("IsAlternateRow", typeof(bool), typeof(RowMarginControlBase));
		public static readonly global::System.Windows.DependencyProperty ShowVerticalLinesProperty = global::System.Windows.DependencyProperty.Register("ShowVerticalLines", typeof(bool), typeof(RowMarginControlBase));
		public static readonly global::System.Windows.DependencyProperty TreeLineStyleProperty = global::System.Windows.DependencyProperty.Register("TreeLineStyle", typeof(global::DevExpress.Xpf.Grid.TreeListLineStyle), typeof(RowMarginControlBase));
	}
	public partial class RowOffsetBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty NextRowLevelProperty = global::System.Windows.DependencyProperty.Register("NextRowLevel", typeof(int), typeof(RowOffsetBase));
		public static readonly global::System.Windows.DependencyProperty OffsetProperty = global::System.Windows.DependencyProperty.Register("Offset", typeof(double), typeof(RowOffsetBase));
		public static readonly global::System.Windows.DependencyProperty RowLevelProperty = global::System.Windows.DependencyProperty.Register("RowLevel", typeof(int), typeof(RowOffsetBase));
	}
	public partial class ScrollAnimationMode {
	}
	public partial class ScrollBarAnnotationsAppearance {
	}
	public delegate void ScrollBarAnnotationsCreatingEventHandler(object sender, global::System.EventArgs e);
	public partial class ScrollMode {
	}
	public partial class ScrollingMode {
	}
	public delegate void SelectedItemChangedEventHandler(object sender, global::System.EventArgs e);
	public partial class ShowFixRowButton {
	}
	public partial class ShowSearchPanelMode {
	}
	public delegate void ShowingEditorEventHandler(object sender, global::System.EventArgs e);
	public delegate void ShowingGroupFooterEventHandler(object sender, global::System.EventArgs e);
	public partial class SortIndicatorControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty SortOrderProperty = global::System.Windows.DependencyProperty.Register("SortOrder", typeof(object), typeof(SortIndicatorControl));
	}
	public partial class TabViewDetailDescriptor : global::DevExpress.Xpf.Grid.MultiDetailDescriptor {
	}
	public partial class TableViewSelectMode {
	}
	public partial class TreeDerivationMode {
	}
	public partial class TreeListBestFitRowControl {
	}
	public delegate void TreeListCellValueChangedEventHandler(object sender, global::System.EventArgs e);
	public partial class TreeListControl : global::DevExpress.Xpf.Grid.GridDataControlBase {
		public static readonly global::System.Windows.DependencyProperty BandsLayoutProperty = global::System.Windows.DependencyProperty.Register("BandsLayout", typeof(global::DevExpress.Xpf.Grid.TreeListControlBandsLayout), typeof(TreeListControl));
		public static readonly global::System.Windows.DependencyProperty ViewProperty = global::System.Windows.DependencyProperty.Register("View", typeof(global::DevExpress.Xpf.Grid.TreeListView), typeof(TreeListControl));
		public static readonly global::System.Windows.RoutedEvent CopyingToClipboardEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CopyingToClipboard", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeList.TreeListCopyingToClipboardEventHandler), typeof(TreeListControl));
		public static readonly global::System.Windows.RoutedEvent SelectionChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SelectionChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeList.TreeListSelectionChangedEventHandler), typeof(TreeListControl));
	}
	public partial class TreeListControlBandsLayout {
	}
	public delegate void TreeListCustomBestFitEventHandler(object sender, global::System.EventArgs e);
	public delegate void TreeListEditorEventHandler(object sender, global::System.EventArgs e);
	public delegate void TreeListInvalidNodeExceptionEventHandler(object sender, global::System.EventArgs e);
	public partial class TreeListLightweightBestFitControl {
	}
	public partial class TreeListLineStyle {
	}
	public delegate void TreeListNodeAllowEventHandler(object sender, global::System.EventArgs e);
	public delegate void TreeListNodeEventHandler(object sender, global::System.EventArgs e);
	public partial class TreeListNodeExpandButton : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsExpandButtonVisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsExpandButtonVisible", typeof(global::System.Boolean), typeof(TreeListNodeExpandButton));
	}
	public partial class TreeListNodeImageSelector {
	}
	public delegate void TreeListNodeValidationEventHandler(object sender, global::System.EventArgs e);
	public partial class TreeListPopupMenu {
	}
	public delegate void TreeListShowingEditorEventHandler(object sender, global::System.EventArgs e);
	public delegate void TreeListShowingNodeFooterEventHandler(object sender, global::System.EventArgs e);
	public partial class TreeListView : global::DevExpress.Xpf.Grid.GridDataViewBase {
		public static readonly global::System.Windows.DependencyProperty ActualAlternateRowBackgroundProperty = global::System.Windows.DependencyProperty.Register("ActualAlternateRowBackground", typeof(global::System.Windows.Media.Brush), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ActualDataRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualDataRowTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ActualGroupFooterRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualGroupFooterRowTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ActualGroupFooterSummaryItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualGroupFooterSummaryItemTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ActualIndicatorWidthProperty = global::System.Windows.DependencyProperty.Register("ActualIndicatorWidth", typeof(double), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ActualRowDetailsTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualRowDetailsTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ActualShowIndicatorProperty = global::System.Windows.DependencyProperty.Register("ActualShowIndicator", typeof(bool), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowAdvancedHorizontalNavigationProperty = global::System.Windows.DependencyProperty.Register("AllowAdvancedHorizontalNavigation", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowAdvancedVerticalNavigationProperty = global::System.Windows.DependencyProperty.Register("AllowAdvancedVerticalNavigation", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowBandMovingProperty = global::System.Windows.DependencyProperty.Register("AllowBandMoving", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowBandMultiRowProperty = global::System.Windows.DependencyProperty.Register("AllowBandMultiRow", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowBandResizingProperty = global::System.Windows.DependencyProperty.Register("AllowBandResizing", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowBestFitProperty = global::System.Windows.DependencyProperty.Register("AllowBestFit", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowCascadeUpdateProperty = global::System.Windows.DependencyProperty.Register("AllowCascadeUpdate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowChangeBandParentProperty = global::System.Windows.DependencyProperty.Register("AllowChangeBandParent", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowChangeColumnParentProperty = global::System.Windows.DependencyProperty.Register("AllowChangeColumnParent", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowChildNodeSourceUpdatesProperty = global::System.Windows.DependencyProperty.Register("AllowChildNodeSourceUpdates", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowConditionalFormattingManagerProperty = global::System.Windows.DependencyProperty.Register("AllowConditionalFormattingManager", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowConditionalFormattingMenuProperty = global::System.Windows.DependencyProperty.Register("AllowConditionalFormattingMenu", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowDataUpdateFormatConditionMenuProperty = global::System.Windows.DependencyProperty.Register("AllowDataUpdateFormatConditionMenu", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowDefaultContentForHierarchicalDataTemplateProperty = global::System.Windows.DependencyProperty.Register("AllowDefaultContentForHierarchicalDataTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowFixedColumnMenuProperty = global::System.Windows.DependencyProperty.Register("AllowFixedColumnMenu", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowHorizontalScrollingVirtualizationProperty = global::System.Windows.DependencyProperty.Register("AllowHorizontalScrollingVirtualization", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowIndeterminateCheckStateProperty = global::System.Windows.DependencyProperty.Register("AllowIndeterminateCheckState", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowNodeFooterSummaryCascadeUpdateProperty = global::System.Windows.DependencyProperty.Register("AllowNodeFooterSummaryCascadeUpdate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowPerPixelScrollingProperty = global::System.Windows.DependencyProperty.Register("AllowPerPixelScrolling", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowPrintColumnHeaderImageProperty = global::System.Windows.DependencyProperty.Register("AllowPrintColumnHeaderImage", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowRecursiveNodeCheckingProperty = global::System.Windows.DependencyProperty.Register("AllowRecursiveNodeChecking", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowRecursiveNodeSummaryCalculationProperty = global::System.Windows.DependencyProperty.Register("AllowRecursiveNodeSummaryCalculation", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowResizingProperty = global::System.Windows.DependencyProperty.Register("AllowResizing", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowScrollAnimationProperty = global::System.Windows.DependencyProperty.Register("AllowScrollAnimation", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowScrollHeadersProperty = global::System.Windows.DependencyProperty.Register("AllowScrollHeaders", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowSortingBySingleColumnOnlyProperty = global::System.Windows.DependencyProperty.Register("AllowSortingBySingleColumnOnly", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AllowTreeIndentScrollingProperty = global::System.Windows.DependencyProperty.Register("AllowTreeIndentScrolling", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AlternateRowBackgroundProperty = global::System.Windows.DependencyProperty.Register("AlternateRowBackground", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AlternationCountProperty = global::System.Windows.DependencyProperty.Register("AlternationCount", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AnimateConditionalFormattingTransitionProperty = global::System.Windows.DependencyProperty.Register("AnimateConditionalFormattingTransition", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AutoExpandAllNodesProperty = global::System.Windows.DependencyProperty.Register("AutoExpandAllNodes", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AutoFilterRowCellStyleProperty = global::System.Windows.DependencyProperty.Register("AutoFilterRowCellStyle", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AutoMoveRowFocusProperty = global::System.Windows.DependencyProperty.Register("AutoMoveRowFocus", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty AutoPopulateServiceColumnsProperty = global::System.Windows.DependencyProperty.Register("AutoPopulateServiceColumns", typeof(object), typeof(TreeListView));
		/// <summary>
		/// AutoWidth and the other switches in this class typed object accept any value and start
		/// at null. In DevExpress they are bool properties with their own defaults.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AutoWidthProperty = global::System.Windows.DependencyProperty.Register("AutoWidth", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty BandCellSeparatorColorProperty = global::System.Windows.DependencyProperty.Register("BandCellSeparatorColor", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty BandHeaderSeparatorColorProperty = global::System.Windows.DependencyProperty.Register("BandHeaderSeparatorColor", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty BandHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("BandHeaderTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty BandHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("BandHeaderTemplateSelector", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty BandHeaderToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("BandHeaderToolTipTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty BandSeparatorWidthProperty = global::System.Windows.DependencyProperty.Register("BandSeparatorWidth", typeof(object), typeof(TreeListView));
		/// <summary>
		/// BestFitArea is an empty class here, not the flags enum DevExpress defines. The property
		/// therefore defaults to null and can hold no area value.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty BestFitAreaProperty = global::System.Windows.DependencyProperty.Register("BestFitArea", typeof(global::DevExpress.Xpf.Grid.BestFitArea), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty BestFitMaxRowCountProperty = global::System.Windows.DependencyProperty.Register("BestFitMaxRowCount", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty BestFitModeProperty = global::System.Windows.DependencyProperty.Register("BestFitMode", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty CheckBoxFieldNameProperty = global::System.Windows.DependencyProperty.Register("CheckBoxFieldName", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty CheckBoxValueConverterProperty = global::System.Windows.DependencyProperty.Register("CheckBoxValueConverter", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ChildNodesPathProperty = global::System.Windows.DependencyProperty.Register("ChildNodesPath", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ChildNodesSelectorProperty = global::System.Windows.DependencyProperty.Register("ChildNodesSelector", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ColumnBandChooserTemplateProperty = global::System.Windows.DependencyProperty.Register("ColumnBandChooserTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ColumnChooserBandsSortOrderComparerProperty = global::System.Windows.DependencyProperty.Register("ColumnChooserBandsSortOrderComparer", typeof(object), typeof(TreeListView));
		/// <summary>
		/// CompactFilterElementShowMode, CompactPanelShowMode and CompactSortElementShowMode are
		/// empty classes here, not enums as in DevExpress. The three properties that use them
		/// default to null.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CompactFilterElementShowModeProperty = global::System.Windows.DependencyProperty.Register("CompactFilterElementShowMode", typeof(global::DevExpress.Xpf.Grid.CompactFilterElementShowMode), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty CompactModeFilterItemsSourceProperty = global::System.Windows.DependencyProperty.Register("CompactModeFilterItemsSource", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty CompactPanelShowModeProperty = global::System.Windows.DependencyProperty.Register("CompactPanelShowMode", typeof(global::DevExpress.Xpf.Grid.CompactPanelShowMode), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty CompactSortElementShowModeProperty = global::System.Windows.DependencyProperty.Register("CompactSortElementShowMode", typeof(global::DevExpress.Xpf.Grid.CompactSortElementShowMode), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ConditionalFormattingManagerServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("ConditionalFormattingManagerServiceTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ConditionalFormattingTransitionDurationProperty = global::System.Windows.DependencyProperty.Register("ConditionalFormattingTransitionDuration", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty DataRowCompactTemplateProperty = global::System.Windows.DependencyProperty.Register("DataRowCompactTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty DataRowTemplateProperty = global::System.Windows.DependencyProperty.Register("DataRowTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty DataRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("DataRowTemplateSelector", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty DataUpdateAnimationHideDurationProperty = global::System.Windows.DependencyProperty.Register("DataUpdateAnimationHideDuration", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty DataUpdateAnimationHoldDurationProperty = global::System.Windows.DependencyProperty.Register("DataUpdateAnimationHoldDuration", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty DataUpdateAnimationShowDurationProperty = global::System.Windows.DependencyProperty.Register("DataUpdateAnimationShowDuration", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty DefaultDataRowTemplateProperty = global::System.Windows.DependencyProperty.Register("DefaultDataRowTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty EditFormColumnCountProperty = global::System.Windows.DependencyProperty.Register("EditFormColumnCount", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty EditFormDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("EditFormDialogServiceTemplate", typeof(object), typeof(TreeListView));
		/// <summary>
		/// PostConfirmationMode, EditFormPostMode and EditFormShowMode are empty classes in this
		/// stub, not the enums DevExpress defines. These edit-form properties start at null and
		/// accept no named mode.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty EditFormPostConfirmationProperty = global::System.Windows.DependencyProperty.Register("EditFormPostConfirmation", typeof(global::DevExpress.Xpf.Grid.PostConfirmationMode), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty EditFormPostModeProperty = global::System.Windows.DependencyProperty.Register("EditFormPostMode", typeof(global::DevExpress.Xpf.Grid.EditFormPostMode), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty EditFormShowModeProperty = global::System.Windows.DependencyProperty.Register("EditFormShowMode", typeof(global::DevExpress.Xpf.Grid.EditFormShowMode), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty EditFormTemplateProperty = global::System.Windows.DependencyProperty.Register("EditFormTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty EnableDynamicLoadingProperty = global::System.Windows.DependencyProperty.Register("EnableDynamicLoading", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty EvenRowBackgroundProperty = global::System.Windows.DependencyProperty.Register("EvenRowBackground", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ExpandCollapseNodesOnNavigationProperty = global::System.Windows.DependencyProperty.Register("ExpandCollapseNodesOnNavigation", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ExpandNodesOnFilteringProperty = global::System.Windows.DependencyProperty.Register("ExpandNodesOnFiltering", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ExpandStateFieldNameProperty = global::System.Windows.DependencyProperty.Register("ExpandStateFieldName", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ExtendScrollBarToFixedColumnsProperty = global::System.Windows.DependencyProperty.Register("ExtendScrollBarToFixedColumns", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FetchSublevelChildrenOnExpandProperty = global::System.Windows.DependencyProperty.Register("FetchSublevelChildrenOnExpand", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FilterModeProperty = global::System.Windows.DependencyProperty.Register("FilterMode", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FixedLeftContentWidthProperty = global::System.Windows.DependencyProperty.Register("FixedLeftContentWidth", typeof(double), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FixedLeftVisibleColumnsProperty = global::System.Windows.DependencyProperty.Register("FixedLeftVisibleColumns", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FixedLineWidthProperty = global::System.Windows.DependencyProperty.Register("FixedLineWidth", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FixedNoneContentWidthProperty = global::System.Windows.DependencyProperty.Register("FixedNoneContentWidth", typeof(double), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FixedNoneVisibleColumnsProperty = global::System.Windows.DependencyProperty.Register("FixedNoneVisibleColumns", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FixedRightContentWidthProperty = global::System.Windows.DependencyProperty.Register("FixedRightContentWidth", typeof(double), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FixedRightVisibleColumnsProperty = global::System.Windows.DependencyProperty.Register("FixedRightVisibleColumns", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FocusedColumnProperty = global::System.Windows.DependencyProperty.Register("FocusedColumn", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FocusedNodeProperty = global::System.Windows.DependencyProperty.Register("FocusedNode", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FocusedRowBorderTemplateProperty = global::System.Windows.DependencyProperty.Register("FocusedRowBorderTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FooterRowStyleProperty = global::System.Windows.DependencyProperty.Register("FooterRowStyle", typeof(global::System.Windows.Style), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FooterSummaryContentStyleProperty = global::System.Windows.DependencyProperty.Register("FooterSummaryContentStyle", typeof(global::System.Windows.Style), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FormatConditionDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("FormatConditionDialogServiceTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FormatConditionGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("FormatConditionGeneratorTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FormatConditionGeneratorTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("FormatConditionGeneratorTemplateSelector", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty FormatConditionsSourceProperty = global::System.Windows.DependencyProperty.Register("FormatConditionsSource", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty HeaderPanelMinHeightProperty = global::System.Windows.DependencyProperty.Register("HeaderPanelMinHeight", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty HorizontalScrollbarVisibilityProperty = global::System.Windows.DependencyProperty.Register("HorizontalScrollbarVisibility", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty HorizontalViewportProperty = global::System.Windows.DependencyProperty.Register("HorizontalViewport", typeof(double), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ImageFieldNameProperty = global::System.Windows.DependencyProperty.Register("ImageFieldName", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ImmediateUpdateCheckBoxStateProperty = global::System.Windows.DependencyProperty.Register("ImmediateUpdateCheckBoxState", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty IndicatorHeaderWidthProperty = global::System.Windows.DependencyProperty.Register("IndicatorHeaderWidth", typeof(double), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty IndicatorWidthProperty = global::System.Windows.DependencyProperty.Register("IndicatorWidth", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty IsCompactModeProperty = global::System.Windows.DependencyProperty.Register("IsCompactMode", typeof(bool), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty IsNodeFooterMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsNodeFooterMenuEnabled", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty KeepViewportOnDataUpdateProperty = global::System.Windows.DependencyProperty.Register("KeepViewportOnDataUpdate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty KeyFieldNameProperty = global::System.Windows.DependencyProperty.Register("KeyFieldName", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty LeftDataAreaIndentProperty = global::System.Windows.DependencyProperty.Register("LeftDataAreaIndent", typeof(object), typeof(TreeListView));
		/// <summary>
		/// TableViewSelectMode is an empty class here, not an enum, so MultiSelectMode starts at
		/// null. In DevExpress it holds a selection mode whose default is no multiple selection.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty MultiSelectModeProperty = global::System.Windows.DependencyProperty.Register("MultiSelectMode", typeof(global::DevExpress.Xpf.Grid.TableViewSelectMode), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeFooterRowStyleProperty = global::System.Windows.DependencyProperty.Register("NodeFooterRowStyle", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeFooterRowTemplateProperty = global::System.Windows.DependencyProperty.Register("NodeFooterRowTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeFooterRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("NodeFooterRowTemplateSelector", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeFooterSummaryContentStyleProperty = global::System.Windows.DependencyProperty.Register("NodeFooterSummaryContentStyle", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeFooterSummaryElementStyleProperty = global::System.Windows.DependencyProperty.Register("NodeFooterSummaryElementStyle", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeFooterSummaryItemTemplateProperty = global::System.Windows.DependencyProperty.Register("NodeFooterSummaryItemTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeFooterSummaryItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("NodeFooterSummaryItemTemplateSelector", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeImageSelectorProperty = global::System.Windows.DependencyProperty.Register("NodeImageSelector", typeof(global::DevExpress.Xpf.Grid.TreeListNodeImageSelector), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeImageSizeProperty = global::System.Windows.DependencyProperty.Register("NodeImageSize", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeSummaryGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("NodeSummaryGeneratorTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty NodeSummarySourceProperty = global::System.Windows.DependencyProperty.Register("NodeSummarySource", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ParentFieldNameProperty = global::System.Windows.DependencyProperty.Register("ParentFieldName", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PasteAsChildNodesProperty = global::System.Windows.DependencyProperty.Register("PasteAsChildNodes", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PasteModeProperty = global::System.Windows.DependencyProperty.Register("PasteMode", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PredefinedColorScaleFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedColorScaleFormats", typeof(global::DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PredefinedDataBarFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedDataBarFormats", typeof(global::DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PredefinedFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedFormats", typeof(global::DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PredefinedIconSetFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedIconSetFormats", typeof(global::DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintAllNodesProperty = global::System.Windows.DependencyProperty.Register("PrintAllNodes", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintAutoWidthProperty = global::System.Windows.DependencyProperty.Register("PrintAutoWidth", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintBandHeaderStyleProperty = global::System.Windows.DependencyProperty.Register("PrintBandHeaderStyle", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintBandHeadersProperty = global::System.Windows.DependencyProperty.Register("PrintBandHeaders", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintColumnHeaderStyleProperty = global::System.Windows.DependencyProperty.Register("PrintColumnHeaderStyle", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintColumnHeadersProperty = global::System.Windows.DependencyProperty.Register("PrintColumnHeaders", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintExpandButtonsProperty = global::System.Windows.DependencyProperty.Register("PrintExpandButtons", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintNodeFooterStyleProperty = global::System.Windows.DependencyProperty.Register("PrintNodeFooterStyle", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintNodeFooterTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintNodeFooterTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintNodeFootersProperty = global::System.Windows.DependencyProperty.Register("PrintNodeFooters", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintNodeImagesProperty = global::System.Windows.DependencyProperty.Register("PrintNodeImages", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty PrintRowTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintRowTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RestoreFocusOnExpandProperty = global::System.Windows.DependencyProperty.Register("RestoreFocusOnExpand", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RestoreTreeStateOnClearFilterProperty = global::System.Windows.DependencyProperty.Register("RestoreTreeStateOnClearFilter", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RightDataAreaIndentProperty = global::System.Windows.DependencyProperty.Register("RightDataAreaIndent", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RootValueProperty = global::System.Windows.DependencyProperty.Register("RootValue", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RowDecorationTemplateProperty = global::System.Windows.DependencyProperty.Register("RowDecorationTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RowDetailsTemplateProperty = global::System.Windows.DependencyProperty.Register("RowDetailsTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RowDetailsTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("RowDetailsTemplateSelector", typeof(object), typeof(TreeListView));
		/// <summary>
		/// RowDetailsVisibilityMode is an empty class in this stub, not the enum DevExpress
		/// defines. This property therefore defaults to null.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty RowDetailsVisibilityModeProperty = global::System.Windows.DependencyProperty.Register("RowDetailsVisibilityMode", typeof(global::DevExpress.Xpf.Grid.RowDetailsVisibilityMode), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RowIndentProperty = global::System.Windows.DependencyProperty.Register("RowIndent", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RowIndicatorContentTemplateProperty = global::System.Windows.DependencyProperty.Register("RowIndicatorContentTemplate", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RowMinHeightProperty = global::System.Windows.DependencyProperty.Register("RowMinHeight", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RowPresenterMarginProperty = global::System.Windows.DependencyProperty.Register("RowPresenterMargin", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty RowStyleProperty = global::System.Windows.DependencyProperty.Register("RowStyle", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ScrollAnimationDurationProperty = global::System.Windows.DependencyProperty.Register("ScrollAnimationDuration", typeof(object), typeof(TreeListView));
		/// <summary>
		/// ScrollAnimationMode is an empty class here, not an enum as in DevExpress, so this
		/// property has no named values and starts at null.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ScrollAnimationModeProperty = global::System.Windows.DependencyProperty.Register("ScrollAnimationMode", typeof(global::DevExpress.Xpf.Grid.ScrollAnimationMode), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ScrollBarAnnotationModeProperty = global::System.Windows.DependencyProperty.Register("ScrollBarAnnotationMode", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ScrollBarAnnotationsAppearanceProperty = global::System.Windows.DependencyProperty.Register("ScrollBarAnnotationsAppearance", typeof(global::DevExpress.Xpf.Grid.ScrollBarAnnotationsAppearance), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ScrollingHeaderVirtualizationMarginProperty = global::System.Windows.DependencyProperty.Register("ScrollingHeaderVirtualizationMargin", typeof(global::System.Windows.Thickness), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ScrollingVirtualizationMarginProperty = global::System.Windows.DependencyProperty.Register("ScrollingVirtualizationMargin", typeof(global::System.Windows.Thickness), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowAutoFilterRowProperty = global::System.Windows.DependencyProperty.Register("ShowAutoFilterRow", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowBandsInCustomizationFormProperty = global::System.Windows.DependencyProperty.Register("ShowBandsInCustomizationForm", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowBandsPanelProperty = global::System.Windows.DependencyProperty.Register("ShowBandsPanel", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowCheckboxesProperty = global::System.Windows.DependencyProperty.Register("ShowCheckboxes", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowCriteriaInAutoFilterRowProperty = global::System.Windows.DependencyProperty.Register("ShowCriteriaInAutoFilterRow", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowDataNavigatorProperty = global::System.Windows.DependencyProperty.Register("ShowDataNavigator", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowEditFormOnDoubleClickProperty = global::System.Windows.DependencyProperty.Register("ShowEditFormOnDoubleClick", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowEditFormOnEnterKeyProperty = global::System.Windows.DependencyProperty.Register("ShowEditFormOnEnterKey", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowEditFormOnF2KeyProperty = global::System.Windows.DependencyProperty.Register("ShowEditFormOnF2Key", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowEditFormUpdateCancelButtonsProperty = global::System.Windows.DependencyProperty.Register("ShowEditFormUpdateCancelButtons", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowExpandButtonsProperty = global::System.Windows.DependencyProperty.Register("ShowExpandButtons", typeof(object), typeof(TreeListView));
		/// <summary>
		/// ShowHorizontalLines is typed object with no default here, so it reads null. In a
		/// DevExpress tree list view, horizontal lines are shown by default.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ShowHorizontalLinesProperty = global::System.Windows.DependencyProperty.Register("ShowHorizontalLines", typeof(object), typeof(TreeListView));
		/// <summary>
		/// ShowIndicator reads null here because it is untyped and has no metadata. DevExpress
		/// shows the row indicator by default.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ShowIndicatorProperty = global::System.Windows.DependencyProperty.Register("ShowIndicator", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowNodeFootersProperty = global::System.Windows.DependencyProperty.Register("ShowNodeFooters", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowNodeImagesProperty = global::System.Windows.DependencyProperty.Register("ShowNodeImages", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowRootIndentProperty = global::System.Windows.DependencyProperty.Register("ShowRootIndent", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowTotalSummaryIndicatorIndentProperty = global::System.Windows.DependencyProperty.Register("ShowTotalSummaryIndicatorIndent", typeof(bool), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty ShowTreeIndentAsCellPartProperty = global::System.Windows.DependencyProperty.Register("ShowTreeIndentAsCellPart", typeof(object), typeof(TreeListView));
		/// <summary>
		/// ShowVerticalLines is untyped and starts at null in this stub. DevExpress draws vertical
		/// grid lines by default.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ShowVerticalLinesProperty = global::System.Windows.DependencyProperty.Register("ShowVerticalLines", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty SwitchToCompactModeWidthProperty = global::System.Windows.DependencyProperty.Register("SwitchToCompactModeWidth", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty TotalGroupAreaIndentProperty = global::System.Windows.DependencyProperty.Register("TotalGroupAreaIndent", typeof(double), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty TotalSummaryFixedNoneContentWidthProperty = global::System.Windows.DependencyProperty.Register("TotalSummaryFixedNoneContentWidth", typeof(double), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty TreeColumnFieldNameProperty = global::System.Windows.DependencyProperty.Register("TreeColumnFieldName", typeof(object), typeof(TreeListView));
		/// <summary>
		/// TreeDerivationMode is an empty class here, not the enum DevExpress uses to choose how
		/// the tree is built. This property starts at null and can take no mode.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty TreeDerivationModeProperty = global::System.Windows.DependencyProperty.Register("TreeDerivationMode", typeof(global::DevExpress.Xpf.Grid.TreeDerivationMode), typeof(TreeListView));
		/// <summary>
		/// TreeListLineStyle is an empty class in this stub, not an enum. This property and the
		/// TreeLineStyle property of RowMarginControlBase default to null and can hold no line
		/// style.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty TreeLineStyleProperty = global::System.Windows.DependencyProperty.Register("TreeLineStyle", typeof(global::DevExpress.Xpf.Grid.TreeListLineStyle), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty UseConstantDataBarAnimationSpeedProperty = global::System.Windows.DependencyProperty.Register("UseConstantDataBarAnimationSpeed", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty UseEvenRowBackgroundProperty = global::System.Windows.DependencyProperty.Register("UseEvenRowBackground", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty UseIndicatorForSelectionProperty = global::System.Windows.DependencyProperty.Register("UseIndicatorForSelection", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty UseLightweightTemplatesProperty = global::System.Windows.DependencyProperty.Register("UseLightweightTemplates", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollBarWidthProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollBarWidth", typeof(double), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty VerticalScrollbarVisibilityProperty = global::System.Windows.DependencyProperty.Register("VerticalScrollbarVisibility", typeof(object), typeof(TreeListView));
		public static readonly global::System.Windows.DependencyProperty VisibleColumnsProperty = global::System.Windows.DependencyProperty.Register("VisibleColumns", typeof(object), typeof(TreeListView));
		/// <summary>
		/// CellValueChanged is registered here with the plain RoutedEventHandler type. WPF rejects
		/// a handler of any other delegate type when it is added to this routed event. DevExpress
		/// registers this event with TreeListCellValueChangedEventHandler instead.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent CellValueChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CellValueChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent CellValueChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CellValueChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent CopyingToClipboardEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CopyingToClipboard", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeList.TreeListCopyingToClipboardEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent CustomBestFitEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomBestFit", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListCustomBestFitEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent CustomScrollAnimationEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomScrollAnimation", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.CustomScrollAnimationEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent EndSortingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("EndSorting", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent HiddenEditorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("HiddenEditor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListEditorEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent InitNewNodeEvent = global::System.Windows.EventManager.RegisterRoutedEvent("InitNewNode", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListNodeEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent InvalidNodeExceptionEvent = global::System.Windows.EventManager.RegisterRoutedEvent("InvalidNodeException", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListInvalidNodeExceptionEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent NodeCheckStateChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("NodeCheckStateChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListNodeEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent NodeCollapsedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("NodeCollapsed", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListNodeEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent NodeCollapsingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("NodeCollapsing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListNodeAllowEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent NodeExpandedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("NodeExpanded", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListNodeEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent NodeExpandingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("NodeExpanding", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListNodeAllowEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent RowDoubleClickEvent = global::System.Windows.EventManager.RegisterRoutedEvent("RowDoubleClick", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.RowDoubleClickEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent ScrollBarAnnotationsCreatingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ScrollBarAnnotationsCreating", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.ScrollBarAnnotationsCreatingEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent SelectionChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("SelectionChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeList.TreeListSelectionChangedEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent ShowingEditorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShowingEditor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListShowingEditorEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent ShowingNodeFooterEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShowingNodeFooter", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListShowingNodeFooterEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent ShownEditorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShownEditor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListEditorEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent StartSortingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("StartSorting", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TreeListView));
		public static readonly global::System.Windows.RoutedEvent ValidateNodeEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ValidateNode", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Grid.TreeListNodeValidationEventHandler), typeof(TreeListView));
	}
	public delegate void UnboundExpressionEditorEventHandler(object sender, global::System.EventArgs e);
	/// <summary>
	/// This enum declares no members here. DevExpress defines UseLightweightTemplates as a flags
	/// enum with named members, and in this stub the UseLightweightTemplates property of
	/// TreeListView is typed object rather than this enum.
	/// </summary>
	public enum UseLightweightTemplates { }
	public partial class WaitIndicatorType {
	}
}
namespace DevExpress.Xpf.Grid.Hierarchy {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Grid.LookUp {
	public partial class LookUpEditSettings : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AutoPopulateColumnsProperty = global::System.Windows.DependencyProperty.RegisterAttached("AutoPopulateColumns", typeof(bool), typeof(LookUpEditSettings));
		public static readonly global::System.Windows.DependencyProperty IsPopupAutoWidthProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsPopupAutoWidth", typeof(bool), typeof(LookUpEditSettings));
	}
}
namespace DevExpress.Xpf.Grid.Native {
	public partial class DataViewDragDropManagerHelper : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsAttachedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsAttached", typeof(bool), typeof(DataViewDragDropManagerHelper));
	}
}
namespace DevExpress.Xpf.Grid.Printing {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Grid.TreeList {
	public delegate void TreeListCopyingToClipboardEventHandler(object sender, global::System.EventArgs e);
	public delegate void TreeListSelectionChangedEventHandler(object sender, global::System.EventArgs e);
	public partial class TreeListSummarySettings : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsRecursiveProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsRecursive", typeof(object), typeof(TreeListSummarySettings));
	}
}
namespace DevExpress.Xpf.Grid.TreeList.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Grid.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
