// Stand-in for the outside WPF controls library (PivotGrid): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.PivotGrid {
	public partial class AllowHideFieldsType {
	}
	public partial class CellElement : global::DevExpress.Xpf.PivotGrid.DataAreaElement {
	}
	public partial class CopyCollapsedValuesMode {
	}
	public partial class CopyMultiSelectionMode {
	}
	/// <summary>
	/// In this stub the handler takes plain EventArgs, while the library's delegate takes its own
	/// prefilter display-text argument class. Handlers written against the library's argument type
	/// will not bind to this delegate.
	/// </summary>
	public delegate void CustomPrefilterDisplayTextEventHandler(object sender, global::System.EventArgs e);
	public partial class DataAreaElement : global::System.Windows.Controls.Control {
		/// <summary>
		/// This property is registered with no metadata, so it has no default value and no change
		/// callback. Setting it changes nothing in the stub, while the library element reacts to
		/// the value.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ValueItemProperty = global::System.Windows.DependencyProperty.Register("ValueItem", typeof(global::DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase), typeof(DataAreaElement));
	}
	public partial class DataHeadersDisplayMode {
	}
	public partial class DataProcessingEngine {
	}
	public partial class FieldAllowedAreas {
	}
	public partial class FieldBestFitArea {
	}
	public partial class FieldFilterType {
	}
	public partial class FieldGroupInterval {
	}
	public partial class FieldListAllowedLayouts {
	}
	public partial class FieldListLayout {
	}
	public partial class FieldListStyle {
	}
	public partial class FieldOLAPFilterUsingWhereClause {
	}
	public partial class FieldSortBySummaryOrder {
	}
	public partial class FieldSortMode {
	}
	public partial class FieldSortOrder {
	}
	public partial class FieldSummaryDisplayType {
	}
	/// <summary>
	/// This enum is empty in the stub, unlike the library's FieldSummaryType, which names summaries
	/// such as Sum, Count, Average, Min and Max. A property of this type here holds only the
	/// unnamed value 0 unless a number is cast in.
	/// </summary>
	public enum FieldSummaryType { }
	public partial class FieldTopValueMode {
	}
	public partial class FieldTopValueType {
	}
	public partial class FieldTotalsVisibility {
	}
	public partial class FieldUnboundColumnType {
	}
	public partial class FieldUnboundExpressionMode {
	}
	public partial class FieldValueElement : global::DevExpress.Xpf.PivotGrid.DataAreaElement {
		/// <summary>
		/// Like the other sizing and gripper properties below, this is registered with no metadata,
		/// so the bool properties default to false and nothing handles a change. The library
		/// element does use these values to drive resizing.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowHorizontalSizingProperty = global::System.Windows.DependencyProperty.Register("AllowHorizontalSizing", typeof(bool), typeof(FieldValueElement));
		public static readonly global::System.Windows.DependencyProperty AllowVerticalSizingProperty = global::System.Windows.DependencyProperty.Register("AllowVerticalSizing", typeof(bool), typeof(FieldValueElement));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(FieldValueElement));
		public static readonly global::System.Windows.DependencyProperty GripperXVisibilityProperty = global::System.Windows.DependencyProperty.Register("GripperXVisibility", typeof(global::System.Windows.Visibility), typeof(FieldValueElement));
		public static readonly global::System.Windows.DependencyProperty GripperYVisibilityProperty = global::System.Windows.DependencyProperty.Register("GripperYVisibility", typeof(global::System.Windows.Visibility), typeof(FieldValueElement));
	}
	public delegate void GroupChangedEventHandler(object sender, global::System.EventArgs e);
	public partial class GroupFilterMode {
	}
	public partial class GroupFilterValuesCollection {
	}
	public partial class LightweightCellElement : global::DevExpress.Xpf.PivotGrid.CellElement {
		public static readonly global::System.Windows.DependencyProperty IsLightWeightModeProperty = global::System.Windows.DependencyProperty.Register("IsLightWeightMode", typeof(bool), typeof(LightweightCellElement));
	}
	public partial class LightweightFieldValueElement : global::DevExpress.Xpf.PivotGrid.FieldValueElement {
		public static readonly global::System.Windows.DependencyProperty IsLightWeightModeProperty = global::System.Windows.DependencyProperty.Register("IsLightWeightMode", typeof(bool), typeof(LightweightFieldValueElement));
	}
	public partial class OlapDataProvider {
	}
	public delegate void PivotBrushChangedEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotCellDisplayTextEventHandler(object sender, global::System.EventArgs e);
	/// <summary>
	/// In this stub the cell handler takes plain EventArgs, while the library's
	/// PivotCellEventHandler takes a PivotCellEventArgs that carries the clicked cell's data. Code
	/// that reads cell fields from the argument builds only against the library.
	/// </summary>
	public delegate void PivotCellEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotCellValueEventHandler(object sender, global::System.EventArgs e);
	public partial class PivotChartDataProvideMode {
	}
	public partial class PivotChartDataProvidePriority {
	}
	public partial class PivotChartFieldValuesProvideMode {
	}
	public delegate void PivotCustomCellAppearanceEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotCustomFieldValueCellsEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotCustomFilterPopupItemsEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotCustomValueAppearanceEventHandler(object sender, global::System.EventArgs e);
	public partial class PivotDefaultMemberFields {
	}
	public delegate void PivotFieldAreaChangingEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotFieldEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotFieldFilterChangingEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotFieldPropertyChangedEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotFieldValueCancelEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotFieldValueEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotFieldVisibleChangingEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotFilterEditorEventHandler(object sender, global::System.EventArgs e);
	public partial class PivotGridControl : global::System.Windows.Controls.Control {
		/// <summary>
		/// Every property of this control is registered with no PropertyMetadata. Each one starts
		/// at null or the value type's zero, no coercion or change callback runs, and setting one
		/// has no effect in the stub. The library control reacts to these settings and sets its own
		/// defaults.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActiveFilterInfoProperty = global::System.Windows.DependencyProperty.Register("ActiveFilterInfo", typeof(global::DevExpress.Xpf.Core.CriteriaOperatorInfo), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowConditionalFormattingManagerProperty = global::System.Windows.DependencyProperty.Register("AllowConditionalFormattingManager", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowConditionalFormattingMenuProperty = global::System.Windows.DependencyProperty.Register("AllowConditionalFormattingMenu", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowCrossGroupVariationProperty = global::System.Windows.DependencyProperty.Register("AllowCrossGroupVariation", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowCustomizationFormProperty = global::System.Windows.DependencyProperty.Register("AllowCustomizationForm", typeof(bool), typeof(PivotGridControl));
		/// <summary>
		/// In the stub this bool starts at false because no metadata gives it a default. Any
		/// default the library gives it does not apply here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowDragProperty = global::System.Windows.DependencyProperty.Register("AllowDrag", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowDragInCustomizationFormProperty = global::System.Windows.DependencyProperty.Register("AllowDragInCustomizationForm", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowExpandProperty = global::System.Windows.DependencyProperty.Register("AllowExpand", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowExpandOnDoubleClickProperty = global::System.Windows.DependencyProperty.Register("AllowExpandOnDoubleClick", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowFilterProperty = global::System.Windows.DependencyProperty.Register("AllowFilter", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowFilterInFieldListProperty = global::System.Windows.DependencyProperty.Register("AllowFilterInFieldList", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowHideFieldsProperty = global::System.Windows.DependencyProperty.Register("AllowHideFields", typeof(global::DevExpress.Xpf.PivotGrid.AllowHideFieldsType), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowMRUFilterListProperty = global::System.Windows.DependencyProperty.Register("AllowMRUFilterList", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowPrefilterProperty = global::System.Windows.DependencyProperty.Register("AllowPrefilter", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowResizingProperty = global::System.Windows.DependencyProperty.Register("AllowResizing", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowSortProperty = global::System.Windows.DependencyProperty.Register("AllowSort", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowSortBySummaryProperty = global::System.Windows.DependencyProperty.Register("AllowSortBySummary", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AllowSortInFieldListProperty = global::System.Windows.DependencyProperty.Register("AllowSortInFieldList", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty AutoExpandGroupsProperty = global::System.Windows.DependencyProperty.Register("AutoExpandGroups", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty BestFitAreaProperty = global::System.Windows.DependencyProperty.Register("BestFitArea", typeof(global::DevExpress.Xpf.PivotGrid.FieldBestFitArea), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty BestFitMaxRowCountProperty = global::System.Windows.DependencyProperty.Register("BestFitMaxRowCount", typeof(int), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty BestFitModeProperty = global::System.Windows.DependencyProperty.Register("BestFitMode", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CanEnablePrefilterProperty = global::System.Windows.DependencyProperty.Register("CanEnablePrefilter", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CellBackgroundProperty = global::System.Windows.DependencyProperty.Register("CellBackground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CellForegroundProperty = global::System.Windows.DependencyProperty.Register("CellForeground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CellSelectedBackgroundProperty = global::System.Windows.DependencyProperty.Register("CellSelectedBackground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CellSelectedForegroundProperty = global::System.Windows.DependencyProperty.Register("CellSelectedForeground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CellStyleProperty = global::System.Windows.DependencyProperty.Register("CellStyle", typeof(global::System.Windows.Style), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CellTotalBackgroundProperty = global::System.Windows.DependencyProperty.Register("CellTotalBackground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CellTotalForegroundProperty = global::System.Windows.DependencyProperty.Register("CellTotalForeground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CellTotalSelectedBackgroundProperty = global::System.Windows.DependencyProperty.Register("CellTotalSelectedBackground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CellTotalSelectedForegroundProperty = global::System.Windows.DependencyProperty.Register("CellTotalSelectedForeground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartAutoTransposeProperty = global::System.Windows.DependencyProperty.Register("ChartAutoTranspose", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartDataProvideModeProperty = global::System.Windows.DependencyProperty.Register("ChartDataProvideMode", typeof(global::DevExpress.Xpf.PivotGrid.PivotChartDataProvideMode), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartDataProvidePriorityProperty = global::System.Windows.DependencyProperty.Register("ChartDataProvidePriority", typeof(global::DevExpress.Xpf.PivotGrid.PivotChartDataProvidePriority), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartFieldValuesProvideModeProperty = global::System.Windows.DependencyProperty.Register("ChartFieldValuesProvideMode", typeof(global::DevExpress.Xpf.PivotGrid.PivotChartFieldValuesProvideMode), typeof(PivotGridControl));
		/// <summary>
		/// The Int32 chart and drill-down limits start at 0 here, and the stub checks no range. The
		/// library applies these limits when it builds chart data.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ChartMaxPointCountInSeriesProperty = global::System.Windows.DependencyProperty.Register("ChartMaxPointCountInSeries", typeof(global::System.Int32), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartMaxSeriesCountProperty = global::System.Windows.DependencyProperty.Register("ChartMaxSeriesCount", typeof(global::System.Int32), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideCellValuesAsTypeProperty = global::System.Windows.DependencyProperty.Register("ChartProvideCellValuesAsType", typeof(global::System.Type), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideColumnCustomTotalsProperty = global::System.Windows.DependencyProperty.Register("ChartProvideColumnCustomTotals", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideColumnFieldValuesAsTypeProperty = global::System.Windows.DependencyProperty.Register("ChartProvideColumnFieldValuesAsType", typeof(global::System.Type), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideColumnGrandTotalsProperty = global::System.Windows.DependencyProperty.Register("ChartProvideColumnGrandTotals", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideColumnTotalsProperty = global::System.Windows.DependencyProperty.Register("ChartProvideColumnTotals", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideDataByColumnsProperty = global::System.Windows.DependencyProperty.Register("ChartProvideDataByColumns", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideEmptyCellsProperty = global::System.Windows.DependencyProperty.Register("ChartProvideEmptyCells", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideRowCustomTotalsProperty = global::System.Windows.DependencyProperty.Register("ChartProvideRowCustomTotals", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideRowFieldValuesAsTypeProperty = global::System.Windows.DependencyProperty.Register("ChartProvideRowFieldValuesAsType", typeof(global::System.Type), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideRowGrandTotalsProperty = global::System.Windows.DependencyProperty.Register("ChartProvideRowGrandTotals", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartProvideRowTotalsProperty = global::System.Windows.DependencyProperty.Register("ChartProvideRowTotals", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartSelectionOnlyProperty = global::System.Windows.DependencyProperty.Register("ChartSelectionOnly", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ChartUpdateDelayProperty = global::System.Windows.DependencyProperty.Register("ChartUpdateDelay", typeof(global::System.Int32), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ClipboardCopyCollapsedValuesModeProperty = global::System.Windows.DependencyProperty.Register("ClipboardCopyCollapsedValuesMode", typeof(global::DevExpress.Xpf.PivotGrid.CopyCollapsedValuesMode), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ClipboardCopyMultiSelectionModeProperty = global::System.Windows.DependencyProperty.Register("ClipboardCopyMultiSelectionMode", typeof(global::DevExpress.Xpf.PivotGrid.CopyMultiSelectionMode), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ColumnFieldValuesAlignmentProperty = global::System.Windows.DependencyProperty.Register("ColumnFieldValuesAlignment", typeof(global::System.Windows.VerticalAlignment), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ColumnTotalsLocationProperty = global::System.Windows.DependencyProperty.Register("ColumnTotalsLocation", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ConditionalFormattingManagerServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("ConditionalFormattingManagerServiceTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty CopyToClipboardWithFieldValuesProperty = global::System.Windows.DependencyProperty.Register("CopyToClipboardWithFieldValues", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DataFieldAreaProperty = global::System.Windows.DependencyProperty.Register("DataFieldArea", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DataFieldAreaIndexProperty = global::System.Windows.DependencyProperty.Register("DataFieldAreaIndex", typeof(global::System.Int32), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DataFieldCaptionProperty = global::System.Windows.DependencyProperty.Register("DataFieldCaption", typeof(global::System.String), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DataFieldHeightProperty = global::System.Windows.DependencyProperty.Register("DataFieldHeight", typeof(global::System.Double), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DataFieldUnboundExpressionModeProperty = global::System.Windows.DependencyProperty.Register("DataFieldUnboundExpressionMode", typeof(global::DevExpress.Xpf.PivotGrid.UnboundExpressionMode), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DataFieldWidthProperty = global::System.Windows.DependencyProperty.Register("DataFieldWidth", typeof(global::System.Double), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DataHeadersDisplayModeProperty = global::System.Windows.DependencyProperty.Register("DataHeadersDisplayMode", typeof(global::DevExpress.Xpf.PivotGrid.DataHeadersDisplayMode), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DataProcessingEngineProperty = global::System.Windows.DependencyProperty.Register("DataProcessingEngine", typeof(global::DevExpress.Xpf.PivotGrid.DataProcessingEngine), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DataSourceProperty = global::System.Windows.DependencyProperty.Register("DataSource", typeof(global::System.Object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DeferredUpdatesProperty = global::System.Windows.DependencyProperty.Register("DeferredUpdates", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DrawFocusedCellRectProperty = global::System.Windows.DependencyProperty.Register("DrawFocusedCellRect", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DrillDownCustomColumnsProperty = global::System.Windows.DependencyProperty.Register("DrillDownCustomColumns", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty DrillDownMaxRowCountProperty = global::System.Windows.DependencyProperty.Register("DrillDownMaxRowCount", typeof(global::System.Int32), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ErrorPanelStyleProperty = global::System.Windows.DependencyProperty.Register("ErrorPanelStyle", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ErrorPanelTextProperty = global::System.Windows.DependencyProperty.Register("ErrorPanelText", typeof(global::System.String), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ExcelFieldListStateProperty = global::System.Windows.DependencyProperty.Register("ExcelFieldListState", typeof(global::DevExpress.Xpf.Core.IColumnChooserState), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ExcelFieldListTemplateProperty = global::System.Windows.DependencyProperty.Register("ExcelFieldListTemplate", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldCellKpiTemplateProperty = global::System.Windows.DependencyProperty.Register("FieldCellKpiTemplate", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldCellKpiTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("FieldCellKpiTemplateSelector", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldCellTemplateProperty = global::System.Windows.DependencyProperty.Register("FieldCellTemplate", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldCellTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("FieldCellTemplateSelector", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldGeneratorStyleProperty = global::System.Windows.DependencyProperty.Register("FieldGeneratorStyle", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("FieldGeneratorTemplate", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldGeneratorTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("FieldGeneratorTemplateSelector", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldHeaderContentStyleProperty = global::System.Windows.DependencyProperty.Register("FieldHeaderContentStyle", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldHeaderDragIndicatorSizeProperty = global::System.Windows.DependencyProperty.Register("FieldHeaderDragIndicatorSize", typeof(double), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldHeaderDragIndicatorTemplateProperty = global::System.Windows.DependencyProperty.Register("FieldHeaderDragIndicatorTemplate", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldHeaderListTemplateProperty = global::System.Windows.DependencyProperty.Register("FieldHeaderListTemplate", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldHeaderListTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("FieldHeaderListTemplateSelector", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("FieldHeaderTemplate", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("FieldHeaderTemplateSelector", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldHeaderTreeViewTemplateProperty = global::System.Windows.DependencyProperty.Register("FieldHeaderTreeViewTemplate", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldHeaderTreeViewTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("FieldHeaderTreeViewTemplateSelector", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldHeightProperty = global::System.Windows.DependencyProperty.Register("FieldHeight", typeof(global::System.Double), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldListAllowedLayoutsProperty = global::System.Windows.DependencyProperty.Register("FieldListAllowedLayouts", typeof(global::DevExpress.Xpf.PivotGrid.FieldListAllowedLayouts), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldListFactoryProperty = global::System.Windows.DependencyProperty.Register("FieldListFactory", typeof(global::DevExpress.Xpf.Core.IColumnChooserFactory), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldListIncludeVisibleFieldsProperty = global::System.Windows.DependencyProperty.Register("FieldListIncludeVisibleFields", typeof(global::System.Boolean), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldListLayoutProperty = global::System.Windows.DependencyProperty.Register("FieldListLayout", typeof(global::DevExpress.Xpf.PivotGrid.FieldListLayout), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldListSplitterXProperty = global::System.Windows.DependencyProperty.Register("FieldListSplitterX", typeof(global::System.Double), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldListSplitterYProperty = global::System.Windows.DependencyProperty.Register("FieldListSplitterY", typeof(global::System.Double), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldListStateProperty = global::System.Windows.DependencyProperty.Register("FieldListState", typeof(global::DevExpress.Xpf.Core.IColumnChooserState), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldListStyleProperty = global::System.Windows.DependencyProperty.Register("FieldListStyle", typeof(global::DevExpress.Xpf.PivotGrid.FieldListStyle), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldListTemplateProperty = global::System.Windows.DependencyProperty.Register("FieldListTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldValueStyleProperty = global::System.Windows.DependencyProperty.Register("FieldValueStyle", typeof(global::System.Windows.Style), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldValueTemplateProperty = global::System.Windows.DependencyProperty.Register("FieldValueTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldValueTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("FieldValueTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldWidthProperty = global::System.Windows.DependencyProperty.Register("FieldWidth", typeof(double), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FieldsSourceProperty = global::System.Windows.DependencyProperty.Register("FieldsSource", typeof(global::System.Collections.IEnumerable), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FilterByVisibleFieldsOnlyProperty = global::System.Windows.DependencyProperty.Register("FilterByVisibleFieldsOnly", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FixedRowHeadersProperty = global::System.Windows.DependencyProperty.Register("FixedRowHeaders", typeof(bool), typeof(PivotGridControl));
		/// <summary>
		/// The stub stores FocusedCell and Selection as plain values and never moves them, while
		/// the library control updates them as the user moves focus or selects cells.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty FocusedCellProperty = global::System.Windows.DependencyProperty.Register("FocusedCell", typeof(global::System.Drawing.Point), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FocusedCellBorderTemplateProperty = global::System.Windows.DependencyProperty.Register("FocusedCellBorderTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FormatConditionDialogServiceTemplateProperty = global::System.Windows.DependencyProperty.Register("FormatConditionDialogServiceTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FormatConditionGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("FormatConditionGeneratorTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FormatConditionGeneratorTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("FormatConditionGeneratorTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty FormatConditionsSourceProperty = global::System.Windows.DependencyProperty.Register("FormatConditionsSource", typeof(global::System.Collections.IEnumerable), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty GroupDataCaseSensitiveProperty = global::System.Windows.DependencyProperty.Register("GroupDataCaseSensitive", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty GroupFieldsInFieldListProperty = global::System.Windows.DependencyProperty.Register("GroupFieldsInFieldList", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty GroupFilterModeProperty = global::System.Windows.DependencyProperty.Register("GroupFilterMode", typeof(global::DevExpress.Xpf.PivotGrid.GroupFilterMode), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty GroupGeneratorStyleProperty = global::System.Windows.DependencyProperty.Register("GroupGeneratorStyle", typeof(global::System.Windows.Style), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty GroupGeneratorTemplateProperty = global::System.Windows.DependencyProperty.Register("GroupGeneratorTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty GroupGeneratorTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("GroupGeneratorTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty GroupsSourceProperty = global::System.Windows.DependencyProperty.Register("GroupsSource", typeof(global::System.Collections.IEnumerable), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsCellMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsCellMenuEnabled", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsErrorPanelVisibleProperty = global::System.Windows.DependencyProperty.Register("IsErrorPanelVisible", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsFieldListMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsFieldListMenuEnabled", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsFieldListVisibleProperty = global::System.Windows.DependencyProperty.Register("IsFieldListVisible", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsFieldValueMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsFieldValueMenuEnabled", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsFilterPopupMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsFilterPopupMenuEnabled", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsFilterPopupWaitIndicatorVisibleProperty = global::System.Windows.DependencyProperty.Register("IsFilterPopupWaitIndicatorVisible", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsHeaderAreaMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsHeaderAreaMenuEnabled", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsHeaderMenuEnabledProperty = global::System.Windows.DependencyProperty.Register("IsHeaderMenuEnabled", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsMainWaitIndicatorVisibleProperty = global::System.Windows.DependencyProperty.Register("IsMainWaitIndicatorVisible", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsPrefilterEnabledProperty = global::System.Windows.DependencyProperty.Register("IsPrefilterEnabled", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty IsPrefilterVisibleProperty = global::System.Windows.DependencyProperty.Register("IsPrefilterVisible", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty LeftTopCoordProperty = global::System.Windows.DependencyProperty.Register("LeftTopCoord", typeof(global::System.Drawing.Point), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty LeftTopPixelCoordProperty = global::System.Windows.DependencyProperty.Register("LeftTopPixelCoord", typeof(global::System.Windows.Point), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty LoadingPanelDelayProperty = global::System.Windows.DependencyProperty.Register("LoadingPanelDelay", typeof(int), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty MRUFilterListCountProperty = global::System.Windows.DependencyProperty.Register("MRUFilterListCount", typeof(int), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty MergeColumnFieldValuesProperty = global::System.Windows.DependencyProperty.Register("MergeColumnFieldValues", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty MergeRowFieldValuesProperty = global::System.Windows.DependencyProperty.Register("MergeRowFieldValues", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty OlapConnectionStringProperty = global::System.Windows.DependencyProperty.Register("OlapConnectionString", typeof(string), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty OlapDataProviderProperty = global::System.Windows.DependencyProperty.Register("OlapDataProvider", typeof(global::DevExpress.Xpf.PivotGrid.OlapDataProvider), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty OlapDefaultMemberFieldsProperty = global::System.Windows.DependencyProperty.Register("OlapDefaultMemberFields", typeof(global::DevExpress.Xpf.PivotGrid.PivotDefaultMemberFields), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty OlapFilterByUniqueNameProperty = global::System.Windows.DependencyProperty.Register("OlapFilterByUniqueName", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty OlapModificationCheckIntervalProperty = global::System.Windows.DependencyProperty.Register("OlapModificationCheckInterval", typeof(int), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty OlapServerDefinedDrillDownColumnsProperty = global::System.Windows.DependencyProperty.Register("OlapServerDefinedDrillDownColumns", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty OlapSortUsingDiscoverXmlMetadataProperty = global::System.Windows.DependencyProperty.Register("OlapSortUsingDiscoverXmlMetadata", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PivotGridProperty = global::System.Windows.DependencyProperty.Register("PivotGrid", typeof(global::DevExpress.Xpf.PivotGrid.PivotGridControl), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PredefinedColorScaleFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedColorScaleFormats", typeof(global::DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PredefinedDataBarFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedDataBarFormats", typeof(global::DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PredefinedFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedFormats", typeof(global::DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PredefinedIconSetFormatsProperty = global::System.Windows.DependencyProperty.Register("PredefinedIconSetFormats", typeof(global::DevExpress.Xpf.Core.ConditionalFormatting.FormatInfoCollection), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrefilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("PrefilterCriteria", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrefilterPanelTextProperty = global::System.Windows.DependencyProperty.Register("PrefilterPanelText", typeof(string), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrefilterStringProperty = global::System.Windows.DependencyProperty.Register("PrefilterString", typeof(string), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintCellBackgroundProperty = global::System.Windows.DependencyProperty.Register("PrintCellBackground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintCellForegroundProperty = global::System.Windows.DependencyProperty.Register("PrintCellForeground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintCellTotalBackgroundProperty = global::System.Windows.DependencyProperty.Register("PrintCellTotalBackground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintCellTotalForegroundProperty = global::System.Windows.DependencyProperty.Register("PrintCellTotalForeground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintColumnHeadersProperty = global::System.Windows.DependencyProperty.Register("PrintColumnHeaders", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintDataHeadersProperty = global::System.Windows.DependencyProperty.Register("PrintDataHeaders", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintFieldCellKpiTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintFieldCellKpiTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintFieldCellKpiTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("PrintFieldCellKpiTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintFieldCellTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintFieldCellTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintFieldCellTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("PrintFieldCellTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintFieldHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintFieldHeaderTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintFieldHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("PrintFieldHeaderTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintFieldValueTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintFieldValueTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintFieldValueTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("PrintFieldValueTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintFilterHeadersProperty = global::System.Windows.DependencyProperty.Register("PrintFilterHeaders", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintHeadersOnEveryPageProperty = global::System.Windows.DependencyProperty.Register("PrintHeadersOnEveryPage", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintHorzLinesProperty = global::System.Windows.DependencyProperty.Register("PrintHorzLines", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintInsertPageBreaksProperty = global::System.Windows.DependencyProperty.Register("PrintInsertPageBreaks", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintLayoutModeProperty = global::System.Windows.DependencyProperty.Register("PrintLayoutMode", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintRowHeadersProperty = global::System.Windows.DependencyProperty.Register("PrintRowHeaders", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintUnusedFilterFieldsProperty = global::System.Windows.DependencyProperty.Register("PrintUnusedFilterFields", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintValueBackgroundProperty = global::System.Windows.DependencyProperty.Register("PrintValueBackground", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintValueForegroundProperty = global::System.Windows.DependencyProperty.Register("PrintValueForeground", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintValueTotalBackgroundProperty = global::System.Windows.DependencyProperty.Register("PrintValueTotalBackground", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintValueTotalForegroundProperty = global::System.Windows.DependencyProperty.Register("PrintValueTotalForeground", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty PrintVertLinesProperty = global::System.Windows.DependencyProperty.Register("PrintVertLines", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ResizingIndicatorTemplateProperty = global::System.Windows.DependencyProperty.Register("ResizingIndicatorTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty RowFieldValuesAlignmentProperty = global::System.Windows.DependencyProperty.Register("RowFieldValuesAlignment", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty RowTotalsHeightFactorProperty = global::System.Windows.DependencyProperty.Register("RowTotalsHeightFactor", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty RowTotalsLocationProperty = global::System.Windows.DependencyProperty.Register("RowTotalsLocation", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty RowTreeHeightProperty = global::System.Windows.DependencyProperty.Register("RowTreeHeight", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty RowTreeMinHeightProperty = global::System.Windows.DependencyProperty.Register("RowTreeMinHeight", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty RowTreeMinWidthProperty = global::System.Windows.DependencyProperty.Register("RowTreeMinWidth", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty RowTreeOffsetProperty = global::System.Windows.DependencyProperty.Register("RowTreeOffset", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty RowTreeWidthProperty = global::System.Windows.DependencyProperty.Register("RowTreeWidth", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ScrollViewerTemplateProperty = global::System.Windows.DependencyProperty.Register("ScrollViewerTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ScrollingModeProperty = global::System.Windows.DependencyProperty.Register("ScrollingMode", typeof(global::DevExpress.Xpf.Grid.ScrollingMode), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty SelectModeProperty = global::System.Windows.DependencyProperty.Register("SelectMode", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty SelectionProperty = global::System.Windows.DependencyProperty.Register("Selection", typeof(global::System.Drawing.Rectangle), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.Register("ShowBorder", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowColumnGrandTotalHeaderProperty = global::System.Windows.DependencyProperty.Register("ShowColumnGrandTotalHeader", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowColumnGrandTotalsProperty = global::System.Windows.DependencyProperty.Register("ShowColumnGrandTotals", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowColumnHeadersProperty = global::System.Windows.DependencyProperty.Register("ShowColumnHeaders", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowColumnTotalsProperty = global::System.Windows.DependencyProperty.Register("ShowColumnTotals", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowColumnsBorderProperty = global::System.Windows.DependencyProperty.Register("ShowColumnsBorder", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowCustomTotalsForSingleValuesProperty = global::System.Windows.DependencyProperty.Register("ShowCustomTotalsForSingleValues", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowDataHeadersProperty = global::System.Windows.DependencyProperty.Register("ShowDataHeaders", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowFilterHeadersProperty = global::System.Windows.DependencyProperty.Register("ShowFilterHeaders", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowGrandTotalsForSingleValuesProperty = global::System.Windows.DependencyProperty.Register("ShowGrandTotalsForSingleValues", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowLoadingPanelProperty = global::System.Windows.DependencyProperty.Register("ShowLoadingPanel", typeof(object), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowOnlyAvailableFilterItemsProperty = global::System.Windows.DependencyProperty.Register("ShowOnlyAvailableFilterItems", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowPrefilterPanelProperty = global::System.Windows.DependencyProperty.Register("ShowPrefilterPanel", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowPrefilterPanelModeProperty = global::System.Windows.DependencyProperty.Register("ShowPrefilterPanelMode", typeof(global::DevExpress.Xpf.PivotGrid.ShowPrefilterPanelMode), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowRowGrandTotalHeaderProperty = global::System.Windows.DependencyProperty.Register("ShowRowGrandTotalHeader", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowRowGrandTotalsProperty = global::System.Windows.DependencyProperty.Register("ShowRowGrandTotals", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowRowHeadersProperty = global::System.Windows.DependencyProperty.Register("ShowRowHeaders", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowRowTotalsProperty = global::System.Windows.DependencyProperty.Register("ShowRowTotals", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ShowTotalsForSingleValuesProperty = global::System.Windows.DependencyProperty.Register("ShowTotalsForSingleValues", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty SortBySummaryDefaultOrderProperty = global::System.Windows.DependencyProperty.Register("SortBySummaryDefaultOrder", typeof(global::DevExpress.Xpf.PivotGrid.FieldSortBySummaryOrder), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty SummaryDataSourceFieldNamingProperty = global::System.Windows.DependencyProperty.Register("SummaryDataSourceFieldNaming", typeof(global::DevExpress.Xpf.PivotGrid.SummaryDataSourceFieldNaming), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty UseAsyncModeProperty = global::System.Windows.DependencyProperty.Register("UseAsyncMode", typeof(bool), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty UseLightweightTemplatesProperty = global::System.Windows.DependencyProperty.Register("UseLightweightTemplates", typeof(global::DevExpress.Xpf.Grid.UseLightweightTemplates), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty UserActionProperty = global::System.Windows.DependencyProperty.Register("UserAction", typeof(global::DevExpress.Xpf.PivotGrid.UserAction), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ValueBackgroundProperty = global::System.Windows.DependencyProperty.Register("ValueBackground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ValueForegroundProperty = global::System.Windows.DependencyProperty.Register("ValueForeground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ValueSelectedBackgroundProperty = global::System.Windows.DependencyProperty.Register("ValueSelectedBackground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ValueSelectedForegroundProperty = global::System.Windows.DependencyProperty.Register("ValueSelectedForeground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ValueTotalBackgroundProperty = global::System.Windows.DependencyProperty.Register("ValueTotalBackground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ValueTotalForegroundProperty = global::System.Windows.DependencyProperty.Register("ValueTotalForeground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ValueTotalSelectedBackgroundProperty = global::System.Windows.DependencyProperty.Register("ValueTotalSelectedBackground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		public static readonly global::System.Windows.DependencyProperty ValueTotalSelectedForegroundProperty = global::System.Windows.DependencyProperty.Register("ValueTotalSelectedForeground", typeof(global::System.Windows.Media.Brush), typeof(PivotGridControl));
		/// <summary>
		/// The stub registers these routed events but has no code that raises them. Handlers
		/// attached to them never run here, while the library control raises them during refresh,
		/// clicks, layout loading and field changes.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent AsyncOperationCompletedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("AsyncOperationCompleted", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent AsyncOperationStartingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("AsyncOperationStarting", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent BeforeLoadLayoutEvent = global::System.Windows.EventManager.RegisterRoutedEvent("BeforeLoadLayout", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotLayoutAllowEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent BeginRefreshEvent = global::System.Windows.EventManager.RegisterRoutedEvent("BeginRefresh", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent BrushChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("BrushChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotBrushChangedEventHandler), typeof(PivotGridControl));
		/// <summary>
		/// The handler type here takes plain EventArgs, so the stub does not check that a CellClick
		/// handler has the library's cell-argument signature.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent CellClickEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CellClick", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotCellEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent CellDoubleClickEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CellDoubleClick", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotCellEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent CellSelectionChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CellSelectionChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent CustomCellAppearanceEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomCellAppearance", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotCustomCellAppearanceEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent CustomCellDisplayTextEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomCellDisplayText", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotCellDisplayTextEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent CustomCellValueEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomCellValue", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotCellValueEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent CustomFieldValueCellsEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomFieldValueCells", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotCustomFieldValueCellsEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent CustomFilterPopupItemsEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomFilterPopupItems", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotCustomFilterPopupItemsEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent CustomPrefilterDisplayTextEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomPrefilterDisplayText", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.CustomPrefilterDisplayTextEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent CustomValueAppearanceEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomValueAppearance", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotCustomValueAppearanceEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent DataSourceChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("DataSourceChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent EndRefreshEvent = global::System.Windows.EventManager.RegisterRoutedEvent("EndRefresh", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldAreaChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldAreaChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldAreaChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldAreaChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldAreaChangingEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldAreaIndexChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldAreaIndexChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldExpandedInGroupChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldExpandedInGroupChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldFilterChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldFilterChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldFilterChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldFilterChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldFilterChangingEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldPropertyChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldPropertyChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldPropertyChangedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldSizeChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldSizeChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldUnboundExpressionChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldUnboundExpressionChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldValueCollapsedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldValueCollapsed", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldValueEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldValueCollapsingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldValueCollapsing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldValueCancelEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldValueExpandedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldValueExpanded", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldValueEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldValueExpandingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldValueExpanding", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldValueCancelEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldValueNotExpandedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldValueNotExpanded", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldValueEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldVisibleChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldVisibleChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FieldVisibleChangingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FieldVisibleChanging", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFieldVisibleChangingEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent FocusedCellChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("FocusedCellChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent GridLayoutEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GridLayout", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent GroupFilterChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("GroupFilterChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotGroupEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent HiddenFieldListEvent = global::System.Windows.EventManager.RegisterRoutedEvent("HiddenFieldList", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent LayoutUpgradeEvent = global::System.Windows.EventManager.RegisterRoutedEvent("LayoutUpgrade", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotLayoutUpgradeEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent OlapDataLoadedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("OlapDataLoaded", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent OlapExceptionEvent = global::System.Windows.EventManager.RegisterRoutedEvent("OlapException", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotOlapExceptionEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent OlapQueryTimeoutEvent = global::System.Windows.EventManager.RegisterRoutedEvent("OlapQueryTimeout", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent PopupMenuShowingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PopupMenuShowing", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent PrefilterCriteriaChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PrefilterCriteriaChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent PrefilterEditorCreatedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PrefilterEditorCreated", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFilterEditorEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent PrefilterEditorHidingEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PrefilterEditorHiding", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotFilterEditorEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent PropertyChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("PropertyChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotPropertyChangedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent QueryExceptionEvent = global::System.Windows.EventManager.RegisterRoutedEvent("QueryException", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotQueryExceptionEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent ShownFieldListEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ShownFieldList", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(PivotGridControl));
		public static readonly global::System.Windows.RoutedEvent UnboundExpressionEditorCreatedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("UnboundExpressionEditorCreated", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.PivotUnboundExpressionEditorEventHandler), typeof(PivotGridControl));
	}
	public partial class PivotGridField : global::DevExpress.Xpf.Core.DXFrameworkContentElement {
		/// <summary>
		/// No code in the stub computes these Actual template and style properties, so they stay
		/// null unless set. In the library the control works them out from the field's own setting
		/// or the control-wide one.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualCellTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualCellTemplate", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualCellTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualCellTemplateSelector", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderContentStyleProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderContentStyle", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderListTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderListTemplate", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderListTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderListTemplateSelector", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderTemplate", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderTemplateSelector", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderTreeViewTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderTreeViewTemplate", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualHeaderTreeViewTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualHeaderTreeViewTemplateSelector", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualKpiGraphicProperty = global::System.Windows.DependencyProperty.Register("ActualKpiGraphic", typeof(global::DevExpress.Xpf.PivotGrid.PivotKpiGraphic), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualPrintCellTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualPrintCellTemplate", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualPrintCellTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualPrintCellTemplateSelector", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualPrintHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualPrintHeaderTemplate", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualPrintHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualPrintHeaderTemplateSelector", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualPrintValueTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualPrintValueTemplate", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualPrintValueTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualPrintValueTemplateSelector", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualValueTemplateProperty = global::System.Windows.DependencyProperty.Register("ActualValueTemplate", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ActualValueTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualValueTemplateSelector", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AllowDragProperty = global::System.Windows.DependencyProperty.Register("AllowDrag", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AllowDragInCustomizationFormProperty = global::System.Windows.DependencyProperty.Register("AllowDragInCustomizationForm", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AllowExpandProperty = global::System.Windows.DependencyProperty.Register("AllowExpand", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AllowFilterProperty = global::System.Windows.DependencyProperty.Register("AllowFilter", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AllowHideProperty = global::System.Windows.DependencyProperty.Register("AllowHide", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AllowSortProperty = global::System.Windows.DependencyProperty.Register("AllowSort", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AllowSortBySummaryProperty = global::System.Windows.DependencyProperty.Register("AllowSortBySummary", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AllowUnboundExpressionEditorProperty = global::System.Windows.DependencyProperty.Register("AllowUnboundExpressionEditor", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AllowedAreasProperty = global::System.Windows.DependencyProperty.Register("AllowedAreas", typeof(global::DevExpress.Xpf.PivotGrid.FieldAllowedAreas), typeof(PivotGridField));
		/// <summary>
		/// Area is typed as object here, so any value is accepted. The library types it as its
		/// FieldArea enum, with the column, row, data and filter areas.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AreaProperty = global::System.Windows.DependencyProperty.Register("Area", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AreaIndexProperty = global::System.Windows.DependencyProperty.Register("AreaIndex", typeof(global::System.Int32), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty AutoPopulatedPropertiesProperty = global::System.Windows.DependencyProperty.Register("AutoPopulatedProperties", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty BestFitAreaProperty = global::System.Windows.DependencyProperty.Register("BestFitArea", typeof(global::DevExpress.Xpf.PivotGrid.FieldBestFitArea), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty BestFitMaxRowCountProperty = global::System.Windows.DependencyProperty.Register("BestFitMaxRowCount", typeof(global::System.Int32), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty BestFitModeProperty = global::System.Windows.DependencyProperty.Register("BestFitMode", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty CalculateHiddenSummariesProperty = global::System.Windows.DependencyProperty.Register("CalculateHiddenSummaries", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty CaptionProperty = global::System.Windows.DependencyProperty.Register("Caption", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty CellFormatProperty = global::System.Windows.DependencyProperty.Register("CellFormat", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty CellTemplateProperty = global::System.Windows.DependencyProperty.Register("CellTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty CellTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("CellTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty DisplayFolderProperty = global::System.Windows.DependencyProperty.Register("DisplayFolder", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty DisplayTextProperty = global::System.Windows.DependencyProperty.Register("DisplayText", typeof(string), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty DropDownFilterListSizeProperty = global::System.Windows.DependencyProperty.Register("DropDownFilterListSize", typeof(global::System.Windows.Size), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty EmptyCellTextProperty = global::System.Windows.DependencyProperty.Register("EmptyCellText", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty EmptyValueTextProperty = global::System.Windows.DependencyProperty.Register("EmptyValueText", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ExpandedInFieldsGroupProperty = global::System.Windows.DependencyProperty.Register("ExpandedInFieldsGroup", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty FieldFilterValuesProperty = global::System.Windows.DependencyProperty.Register("FieldFilterValues", typeof(global::System.Collections.IEnumerable), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty FieldNameProperty = global::System.Windows.DependencyProperty.Register("FieldName", typeof(global::System.String), typeof(PivotGridField));
		/// <summary>
		/// FieldFilterType is a class in this stub, so FilterType defaults to null. In the library
		/// it is an enum that chooses between including and excluding the listed filter values.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty FilterTypeProperty = global::System.Windows.DependencyProperty.Register("FilterType", typeof(global::DevExpress.Xpf.PivotGrid.FieldFilterType), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty GrandTotalCellFormatProperty = global::System.Windows.DependencyProperty.Register("GrandTotalCellFormat", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty GrandTotalTextProperty = global::System.Windows.DependencyProperty.Register("GrandTotalText", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty GroupProperty = global::System.Windows.DependencyProperty.Register("Group", typeof(global::DevExpress.Xpf.PivotGrid.PivotGridGroup), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty GroupIndexProperty = global::System.Windows.DependencyProperty.Register("GroupIndex", typeof(global::System.Int32), typeof(PivotGridField));
		/// <summary>
		/// FieldGroupInterval is an empty class here, so GroupInterval defaults to null and groups
		/// nothing. The library enum selects how field values are grouped, for example by date
		/// part.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty GroupIntervalProperty = global::System.Windows.DependencyProperty.Register("GroupInterval", typeof(global::DevExpress.Xpf.PivotGrid.FieldGroupInterval), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty GroupIntervalNumericRangeProperty = global::System.Windows.DependencyProperty.Register("GroupIntervalNumericRange", typeof(global::System.Int32), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty GroupNameProperty = global::System.Windows.DependencyProperty.Register("GroupName", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HasGroupProperty = global::System.Windows.DependencyProperty.Register("HasGroup", typeof(bool), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HeaderContentStyleProperty = global::System.Windows.DependencyProperty.Register("HeaderContentStyle", typeof(global::System.Windows.Style), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HeaderImageProperty = global::System.Windows.DependencyProperty.Register("HeaderImage", typeof(global::System.Windows.Media.ImageSource), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HeaderListTemplateProperty = global::System.Windows.DependencyProperty.Register("HeaderListTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HeaderListTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("HeaderListTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("HeaderTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("HeaderTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HeaderTreeViewTemplateProperty = global::System.Windows.DependencyProperty.Register("HeaderTreeViewTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HeaderTreeViewTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("HeaderTreeViewTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HeightProperty = global::System.Windows.DependencyProperty.Register("Height", typeof(global::System.Double), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty HideEmptyVariationItemsProperty = global::System.Windows.DependencyProperty.Register("HideEmptyVariationItems", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty IsFilterButtonVisibleProperty = global::System.Windows.DependencyProperty.Register("IsFilterButtonVisible", typeof(bool), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty IsFilteredProperty = global::System.Windows.DependencyProperty.Register("IsFiltered", typeof(bool), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty IsSortButtonVisibleProperty = global::System.Windows.DependencyProperty.Register("IsSortButtonVisible", typeof(bool), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty KpiGraphicProperty = global::System.Windows.DependencyProperty.Register("KpiGraphic", typeof(global::DevExpress.Xpf.PivotGrid.PivotKpiGraphic), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty KpiTypeProperty = global::System.Windows.DependencyProperty.Register("KpiType", typeof(global::DevExpress.Xpf.PivotGrid.PivotKpiType), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty MinHeightProperty = global::System.Windows.DependencyProperty.Register("MinHeight", typeof(global::System.Double), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty MinWidthProperty = global::System.Windows.DependencyProperty.Register("MinWidth", typeof(global::System.Double), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty OlapDimensionCaptionProperty = global::System.Windows.DependencyProperty.Register("OlapDimensionCaption", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty OlapFilterByUniqueNameProperty = global::System.Windows.DependencyProperty.Register("OlapFilterByUniqueName", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty OlapFilterUsingWhereClauseProperty = global::System.Windows.DependencyProperty.Register("OlapFilterUsingWhereClause", typeof(global::DevExpress.Xpf.PivotGrid.FieldOLAPFilterUsingWhereClause), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty OlapUseNonEmptyProperty = global::System.Windows.DependencyProperty.Register("OlapUseNonEmpty", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty PrintCellTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintCellTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty PrintCellTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("PrintCellTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty PrintHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintHeaderTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty PrintHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("PrintHeaderTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty PrintValueTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintValueTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty PrintValueTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("PrintValueTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty RunningTotalProperty = global::System.Windows.DependencyProperty.Register("RunningTotal", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ShowBlankFilterValuesProperty = global::System.Windows.DependencyProperty.Register("ShowBlankFilterValues", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ShowCustomTotalsProperty = global::System.Windows.DependencyProperty.Register("ShowCustomTotals", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ShowGrandTotalProperty = global::System.Windows.DependencyProperty.Register("ShowGrandTotal", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ShowInCustomizationFormProperty = global::System.Windows.DependencyProperty.Register("ShowInCustomizationForm", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ShowInExpressionEditorProperty = global::System.Windows.DependencyProperty.Register("ShowInExpressionEditor", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ShowInPrefilterProperty = global::System.Windows.DependencyProperty.Register("ShowInPrefilter", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ShowNewValuesProperty = global::System.Windows.DependencyProperty.Register("ShowNewValues", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ShowSummaryTypeNameProperty = global::System.Windows.DependencyProperty.Register("ShowSummaryTypeName", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ShowTotalsProperty = global::System.Windows.DependencyProperty.Register("ShowTotals", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ShowValuesProperty = global::System.Windows.DependencyProperty.Register("ShowValues", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty SortByAttributeProperty = global::System.Windows.DependencyProperty.Register("SortByAttribute", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty SortByCustomTotalSummaryTypeProperty = global::System.Windows.DependencyProperty.Register("SortByCustomTotalSummaryType", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty SortByFieldProperty = global::System.Windows.DependencyProperty.Register("SortByField", typeof(global::DevExpress.Xpf.PivotGrid.PivotGridField), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty SortByFieldNameProperty = global::System.Windows.DependencyProperty.Register("SortByFieldName", typeof(global::System.String), typeof(PivotGridField));
		/// <summary>
		/// Both summary-type properties use the empty FieldSummaryType enum, so their default 0
		/// names no summary in the stub.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty SortBySummaryTypeProperty = global::System.Windows.DependencyProperty.Register("SortBySummaryType", typeof(global::DevExpress.Xpf.PivotGrid.FieldSummaryType), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty SortModeProperty = global::System.Windows.DependencyProperty.Register("SortMode", typeof(global::DevExpress.Xpf.PivotGrid.FieldSortMode), typeof(PivotGridField));
		/// <summary>
		/// FieldSortOrder is a class here and SortOrder defaults to null. The library uses an enum
		/// with Ascending and Descending, and the field sorts by it.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty SortOrderProperty = global::System.Windows.DependencyProperty.Register("SortOrder", typeof(global::DevExpress.Xpf.PivotGrid.FieldSortOrder), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty SummaryDisplayTypeProperty = global::System.Windows.DependencyProperty.Register("SummaryDisplayType", typeof(global::DevExpress.Xpf.PivotGrid.FieldSummaryDisplayType), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty SummaryTypeProperty = global::System.Windows.DependencyProperty.Register("SummaryType", typeof(global::DevExpress.Xpf.PivotGrid.FieldSummaryType), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty TopValueCountProperty = global::System.Windows.DependencyProperty.Register("TopValueCount", typeof(global::System.Int32), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty TopValueModeProperty = global::System.Windows.DependencyProperty.Register("TopValueMode", typeof(global::DevExpress.Xpf.PivotGrid.FieldTopValueMode), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty TopValueShowOthersProperty = global::System.Windows.DependencyProperty.Register("TopValueShowOthers", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty TopValueTypeProperty = global::System.Windows.DependencyProperty.Register("TopValueType", typeof(global::DevExpress.Xpf.PivotGrid.FieldTopValueType), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty TotalCellFormatProperty = global::System.Windows.DependencyProperty.Register("TotalCellFormat", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty TotalValueFormatProperty = global::System.Windows.DependencyProperty.Register("TotalValueFormat", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty TotalsVisibilityProperty = global::System.Windows.DependencyProperty.Register("TotalsVisibility", typeof(global::DevExpress.Xpf.PivotGrid.FieldTotalsVisibility), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty TreeViewHeaderImageProperty = global::System.Windows.DependencyProperty.Register("TreeViewHeaderImage", typeof(global::System.Windows.Media.ImageSource), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty UnboundExpressionProperty = global::System.Windows.DependencyProperty.Register("UnboundExpression", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty UnboundExpressionModeProperty = global::System.Windows.DependencyProperty.Register("UnboundExpressionMode", typeof(global::DevExpress.Xpf.PivotGrid.FieldUnboundExpressionMode), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty UnboundFieldNameProperty = global::System.Windows.DependencyProperty.Register("UnboundFieldName", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty UnboundTypeProperty = global::System.Windows.DependencyProperty.Register("UnboundType", typeof(global::DevExpress.Xpf.PivotGrid.FieldUnboundColumnType), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty UseNativeFormatProperty = global::System.Windows.DependencyProperty.Register("UseNativeFormat", typeof(object), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ValueFormatProperty = global::System.Windows.DependencyProperty.Register("ValueFormat", typeof(global::System.String), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ValueTemplateProperty = global::System.Windows.DependencyProperty.Register("ValueTemplate", typeof(global::System.Windows.DataTemplate), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty ValueTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ValueTemplateSelector", typeof(global::System.Windows.Controls.DataTemplateSelector), typeof(PivotGridField));
		/// <summary>
		/// Visible starts at false in the stub because it is registered with no metadata. Nothing
		/// here hides or shows a field when it changes.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.Register("Visible", typeof(global::System.Boolean), typeof(PivotGridField));
		public static readonly global::System.Windows.DependencyProperty WidthProperty = global::System.Windows.DependencyProperty.Register("Width", typeof(global::System.Double), typeof(PivotGridField));
	}
	public partial class PivotGridFieldGroupData : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ActualHeaderContentStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("ActualHeaderContentStyle", typeof(global::System.Windows.Style), typeof(PivotGridFieldGroupData));
		public static readonly global::System.Windows.DependencyProperty BorderThicknessProperty = global::System.Windows.DependencyProperty.RegisterAttached("BorderThickness", typeof(global::System.Windows.Thickness), typeof(PivotGridFieldGroupData));
		public static readonly global::System.Windows.DependencyProperty DisplayTextProperty = global::System.Windows.DependencyProperty.RegisterAttached("DisplayText", typeof(string), typeof(PivotGridFieldGroupData));
		public static readonly global::System.Windows.DependencyProperty ImageSourceProperty = global::System.Windows.DependencyProperty.RegisterAttached("ImageSource", typeof(global::System.Windows.Media.ImageSource), typeof(PivotGridFieldGroupData));
		public static readonly global::System.Windows.DependencyProperty PaddingProperty = global::System.Windows.DependencyProperty.RegisterAttached("Padding", typeof(global::System.Windows.Thickness), typeof(PivotGridFieldGroupData));
	}
	public partial class PivotGridGroup : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AreaProperty = global::System.Windows.DependencyProperty.RegisterAttached("Area", typeof(object), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty AreaIndexProperty = global::System.Windows.DependencyProperty.RegisterAttached("AreaIndex", typeof(int), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty CaptionProperty = global::System.Windows.DependencyProperty.RegisterAttached("Caption", typeof(string), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty CountProperty = global::System.Windows.DependencyProperty.RegisterAttached("Count", typeof(int), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty DisplayTextProperty = global::System.Windows.DependencyProperty.RegisterAttached("DisplayText", typeof(string), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty FilterTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("FilterType", typeof(global::DevExpress.Xpf.PivotGrid.FieldFilterType), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty GroupFilterValuesProperty = global::System.Windows.DependencyProperty.RegisterAttached("GroupFilterValues", typeof(global::DevExpress.Xpf.PivotGrid.GroupFilterValuesCollection), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty HeaderImageProperty = global::System.Windows.DependencyProperty.RegisterAttached("HeaderImage", typeof(global::System.Windows.Media.ImageSource), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty HierarchyProperty = global::System.Windows.DependencyProperty.RegisterAttached("Hierarchy", typeof(string), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty ShowNewValuesProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowNewValues", typeof(bool), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty VisibleProperty = global::System.Windows.DependencyProperty.RegisterAttached("Visible", typeof(bool), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty VisibleCountProperty = global::System.Windows.DependencyProperty.RegisterAttached("VisibleCount", typeof(int), typeof(PivotGridGroup));
		public static readonly global::System.Windows.DependencyProperty WidthProperty = global::System.Windows.DependencyProperty.RegisterAttached("Width", typeof(double), typeof(PivotGridGroup));
		/// <summary>
		/// No code in the stub raises Changed, and its handler type takes plain EventArgs.
		/// </summary>
		public static readonly global::System.Windows.RoutedEvent ChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("Changed", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.PivotGrid.GroupChangedEventHandler), typeof(PivotGridGroup));
	}
	public delegate void PivotGroupEventHandler(object sender, global::System.EventArgs e);
	public partial class PivotKpiGraphic {
	}
	public partial class PivotKpiType {
	}
	/// <summary>
	/// This delegate and the ones that follow take plain EventArgs in the stub. The library's
	/// layout, OLAP, query-exception, property-change, expression-editor and popup-menu handlers
	/// each take their own argument class instead.
	/// </summary>
	public delegate void PivotLayoutAllowEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotLayoutUpgradeEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotOlapExceptionEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotPropertyChangedEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotQueryExceptionEventHandler(object sender, global::System.EventArgs e);
	public delegate void PivotUnboundExpressionEditorEventHandler(object sender, global::System.EventArgs e);
	public delegate void PopupMenuShowingEventHandler(object sender, global::System.EventArgs e);
	public partial class PrintLayoutMode {
	}
	public partial class ShowPrefilterPanelMode {
	}
	public partial class SortByCondition : global::System.Windows.DependencyObject {
		/// <summary>
		/// These attached properties are registered with no Get or Set accessors, and the stub
		/// reads none of them back. They exist only so that styles naming them resolve.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty FieldProperty = global::System.Windows.DependencyProperty.RegisterAttached("Field", typeof(global::DevExpress.Xpf.PivotGrid.PivotGridField), typeof(SortByCondition));
		public static readonly global::System.Windows.DependencyProperty OlapUniqueMemberNameProperty = global::System.Windows.DependencyProperty.RegisterAttached("OlapUniqueMemberName", typeof(string), typeof(SortByCondition));
		public static readonly global::System.Windows.DependencyProperty ValueProperty = global::System.Windows.DependencyProperty.RegisterAttached("Value", typeof(object), typeof(SortByCondition));
	}
	public partial class SummaryDataSourceFieldNaming {
	}
	public partial class UnboundExpressionMode {
	}
	public partial class UserAction {
	}
}
namespace DevExpress.Xpf.PivotGrid.FieldList {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.PivotGrid.Internal {
	public partial class DragFieldHeader : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty BestFitWCorrectionProperty = global::System.Windows.DependencyProperty.RegisterAttached("BestFitWCorrection", typeof(int), typeof(DragFieldHeader));
		public static readonly global::System.Windows.DependencyProperty CanHideProperty = global::System.Windows.DependencyProperty.RegisterAttached("CanHide", typeof(bool), typeof(DragFieldHeader));
	}
	public partial class FieldDataCellContentPresenter : global::DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemContentPresenter {
	}
	public partial class FieldDataValueContentPresenter : global::DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemContentPresenter {
	}
	public partial class FieldHeaderContentControl : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsMouseOverOverrideProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsMouseOverOverride", typeof(bool), typeof(FieldHeaderContentControl));
		public static readonly global::System.Windows.DependencyProperty IsPressedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsPressed", typeof(bool), typeof(FieldHeaderContentControl));
	}
	public partial class FieldHeaderContentPresenter : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty FieldProperty = global::System.Windows.DependencyProperty.RegisterAttached("Field", typeof(global::DevExpress.Xpf.PivotGrid.PivotGridField), typeof(FieldHeaderContentPresenter));
	}
	public partial class FieldValueCellElement : global::DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell {
		public static readonly global::System.Windows.DependencyProperty GripperXVisibilityProperty = global::System.Windows.DependencyProperty.Register("GripperXVisibility", typeof(global::System.Windows.Visibility), typeof(FieldValueCellElement));
		public static readonly global::System.Windows.DependencyProperty GripperYVisibilityProperty = global::System.Windows.DependencyProperty.Register("GripperYVisibility", typeof(global::System.Windows.Visibility), typeof(FieldValueCellElement));
	}
	public partial class LightweightEditor {
	}
	public partial class PivotContentPresenter : global::System.Windows.Controls.ContentPresenter {
	}
	public partial class PivotTreeRowField : global::DevExpress.Xpf.PivotGrid.PivotGridField {
	}
	public partial class ScrollableAreaCell : global::System.Windows.Controls.Control {
		/// <summary>
		/// The cell's edge flags and border are registered with no metadata, so the stub never
		/// computes which cell is outermost. All of them stay false or zero unless set.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty BorderProperty = global::System.Windows.DependencyProperty.Register("Border", typeof(global::System.Windows.Thickness), typeof(ScrollableAreaCell));
		public static readonly global::System.Windows.DependencyProperty IsBottomMostProperty = global::System.Windows.DependencyProperty.Register("IsBottomMost", typeof(bool), typeof(ScrollableAreaCell));
		public static readonly global::System.Windows.DependencyProperty IsLeftMostProperty = global::System.Windows.DependencyProperty.Register("IsLeftMost", typeof(bool), typeof(ScrollableAreaCell));
		public static readonly global::System.Windows.DependencyProperty IsRightMostProperty = global::System.Windows.DependencyProperty.Register("IsRightMost", typeof(bool), typeof(ScrollableAreaCell));
		public static readonly global::System.Windows.DependencyProperty IsTopMostProperty = global::System.Windows.DependencyProperty.Register("IsTopMost", typeof(bool), typeof(ScrollableAreaCell));
		public static readonly global::System.Windows.DependencyProperty ValueItemProperty = global::System.Windows.DependencyProperty.Register("ValueItem", typeof(global::DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase), typeof(ScrollableAreaCell));
	}
	public partial class ScrollableAreaItemBase {
	}
	public partial class ScrollableAreaItemContentPresenter : global::DevExpress.Xpf.PivotGrid.Internal.PivotContentPresenter {
	}
	public partial class ScrollableAreaPresenter : global::System.Windows.Controls.Panel {
		/// <summary>
		/// The presenter's position and offset properties start at 0 here. This Panel subclass adds
		/// no layout code, so it arranges its children as a plain Panel does, not by these values.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty IsChildProperty = global::System.Windows.DependencyProperty.Register("IsChild", typeof(bool), typeof(ScrollableAreaPresenter));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(ScrollableAreaPresenter));
		public static readonly global::System.Windows.DependencyProperty LeftProperty = global::System.Windows.DependencyProperty.Register("Left", typeof(int), typeof(ScrollableAreaPresenter));
		public static readonly global::System.Windows.DependencyProperty LeftOffsetProperty = global::System.Windows.DependencyProperty.Register("LeftOffset", typeof(double), typeof(ScrollableAreaPresenter));
		public static readonly global::System.Windows.DependencyProperty TopProperty = global::System.Windows.DependencyProperty.Register("Top", typeof(int), typeof(ScrollableAreaPresenter));
		public static readonly global::System.Windows.DependencyProperty TopOffsetProperty = global::System.Windows.DependencyProperty.Register("TopOffset", typeof(double), typeof(ScrollableAreaPresenter));
	}
}
namespace DevExpress.Xpf.PivotGrid.Printing {
	public partial class PrintLayoutMode {
	}
}
