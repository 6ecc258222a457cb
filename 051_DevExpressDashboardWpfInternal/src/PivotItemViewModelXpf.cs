/*
 * View model behind a WPF pivot dashboard item. It loads the item's multidimensional data and
 * turns it into grid field models and thin-client pivot data. It formats header and cell text,
 * builds conditional-formatting rules, and serves grid requests to expand a value by querying that
 * branch again. It also maps mouse events to data points. OnDataLoaded must run in a fixed order:
 * store MultiData and ConditionalModel, build dimension and value fields, append the hidden
 * format-condition fields, then assign Fields before Data so the DataSource getter counts the new
 * fields.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Linq;
using System.Windows;
using System.Windows.Media;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Localization;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardWpf.XtraReportsParameterServices;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.Mvvm.POCO;
using DevExpress.PivotGrid.CollapseState;
using DevExpress.PivotGrid.Internal.ThinClientDataSource;
using DevExpress.PivotGrid.PivotTable;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.ConditionalFormatting;
using DevExpress.Xpf.Dashboard.Themes;
using DevExpress.Xpf.PivotGrid;
using DevExpress.Xtra.Common.DataAnnotations;
using DevExpress.DashboardCommon.Viewer;
using System.Windows.Markup;
using DevExpress.Mvvm.Native;
using DevExpress.XtraPivotGrid.Data;
using DevExpress.Xpf.Utils.Themes;
using DevExpress.PivotGrid.PivotTable.Data;
using DevExpress.XtraPivotGrid;
using PivotFieldArea = DevExpress.Xpf.PivotGrid.FieldArea;
using QuerySortMode = DevExpress.DataProcessing.InMemoryDataProcessor.QuerySortMode;
using FormatConditionIcon = DevExpress.Xpf.PivotGrid.FormatConditionIcon;
namespace DevExpress.DashboardWpf.Internal {
	public class PivotItemViewModelXpf : BaseDashboardItemViewModelXpf {
		/// <summary>
		/// Maps each generated field name, such as "Row_0", to the column view model it came from.
		/// CreatePivotFields overwrites an entry whenever the same name is generated again, and
		/// OnFieldValueDisplayText reads the entries to pick a value format.
		/// </summary>
		readonly Dictionary<string, PivotColumnViewModel> columnViewModels = new Dictionary<string, PivotColumnViewModel>();
		/// <summary>
		/// Measure ids of every conditional-formatting rule, rebuilt by UpdateConditionFormatModel
		/// and appended to the requested measures by GetMeasures.
		/// </summary>
		IList<string> formatCondtionMeasures = new List<string>();
		public const string PivotGridDashboardComponentNamePrefix = "DXComponentName";
		/// <summary>
		/// Normalized-value measure ids, taken only from bar rules; each bar reads its length from
		/// this measure.
		/// </summary>
		IList<string> normalizedValueMeasures = new List<string>();
		/// <summary>
		/// Used as a set; the values are always null. It holds the component names of value fields
		/// whose cells show only a bar, so OnCustomCellDisplayText blanks their text.
		/// </summary>
		Dictionary<string, object> showBarOnlyComponentNames = new Dictionary<string, object>();
		/// <summary>
		/// Backing instance of DataSource. Each read of that property replaces it, and
		/// DataSource_ExpandValueRequested calls back into the current one.
		/// </summary>
		PivotGridThinClientDataSource _dataSource;
		public PivotItemViewModelXpf(object parent, string itemName) : base(parent, itemName) { }
		List<PivotFieldViewModelXpf> FieldsInternal { get; set; }
		public virtual PivotTableData Data { get; set; }
		[DependsOnProperties("Data")]
		public virtual PivotGridThinClientDataSource DataSource {
			get {
				// Before any data has loaded there is nothing to wrap, so no source is created.
				if(Data == null)
					return null;
				// The handler is removed before disposal so the discarded source can no longer
				// raise expand requests into this view model.
				if(_dataSource != null) {
					_dataSource.ChangeValueExpandStateRequested -= DataSource_ExpandValueRequested;
					_dataSource.Dispose();
					_dataSource = null;
				}
				_dataSource = new PivotGridThinClientDataSource(new PivotTableSchema {
					ColumnCount = Fields.Where(f => f.Area == PivotFieldArea.ColumnArea && f.IsVisible).Count(),
					RowCount = Fields.Where(f => f.Area == PivotFieldArea.RowArea && f.IsVisible).Count(),
					DataCount = Fields.Where(f => f.Area == PivotFieldArea.DataArea && f.IsVisible).Count(),
					HiddenDataCount = Fields.Where(f => f.Area == PivotFieldArea.DataArea && !f.IsVisible).Count()
				},
				 Data);
				// DataViewModel is assigned in OnDataLoaded just before Data, so it belongs to the
				// same load as the data being wrapped.
				_dataSource.AutoExpandColumnGroups = DataViewModel.AutoExpandColumnGroups;
				_dataSource.AutoExpandRowGroups = DataViewModel.AutoExpandRowGroups;
				_dataSource.ChangeValueExpandStateRequested += DataSource_ExpandValueRequested;
				return _dataSource;
			}
		}
		public override DashboardItemType ItemType { get { return DashboardItemType.Pivot; } }
		public virtual List<PivotFieldViewModelXpf> Fields { get; set; }
		public virtual IEnumerable<PivotFormatConditionInfo> FormatConditions { get; set; }
		public virtual DataFieldArea PivotDataArea { get; set; }
		public virtual bool ShowRowTotals { get; set; }
		public virtual FieldRowTotalsLocation RowTotalsLocation { get; set; }
		public virtual FieldColumnTotalsLocation ColumnTotalsLocation { get; set; }
		public PivotDashboardItemViewModel ViewModel { get { return (PivotDashboardItemViewModel)ItemViewModel; } }
		PivotDashboardItemViewModel DataViewModel { get; set; }
		protected override string[] TargetAxis { get { return new string[] { DimensionType.Column.ToString(), DimensionType.Row.ToString() }; } }
		MultiDimensionalData MultiData { get; set; }
		ConditionalFormattingModel ConditionalModel { get; set; }
		public override DashboardLayoutItem CreateLayoutItem() {
			return new PivotDashboardLayoutItem();
		}
		/// <summary>
		/// Text for row and column header values, resolved in order: the localized grand-total
		/// label for non-data fields, the drill-down display text, the "others" label, the
		/// empty-value label, and finally the field's own format. Data-area headers keep the grid's
		/// default text.
		/// </summary>
		public void OnFieldValueDisplayText(PivotFieldDisplayTextEventArgs args) {
			PivotGridField field = args.Field;
			if(args.ValueType == FieldValueType.GrandTotal) {
				if(field == null || field.Area != PivotFieldArea.DataArea) {
					args.DisplayText = DashboardLocalizer.GetString(DashboardStringId.PivotGridGrandTotal);
					return;
				}
			}
			if(field == null || field.Area == PivotFieldArea.DataArea)
				return;
			// Display text supplied with the data takes priority over any formatting done here.
			object displayText = GetDrillDownValue(args);
			if(displayText != null) {
				args.DisplayText = LocalizeIfTotal((string)displayText, args.ValueType);
				return;
			}
			if(DashboardSpecialValues.IsOthersValue(args.Value)) {
				args.DisplayText = DashboardLocalizer.GetString(DashboardStringId.TitleOtherColumn);
				return;
			}
			if(DashboardSpecialValues.IsNullValue(args.Value) && args.ValueType != FieldValueType.GrandTotal) {
				args.DisplayText = DashboardLocalizer.GetString(DashboardStringId.EmptyValue);
				return;
			}
			PivotColumnViewModel columnViewModel;
			// The grid field's FieldName is looked up among the names registered by
			// CreatePivotFields. If no entry is found or it has no format, the grid's text stays
			// unchanged.
			if(columnViewModels.TryGetValue(field.FieldName, out columnViewModel) && columnViewModel != null && columnViewModel.Format != null) {
				FormatterBase formatter = FormatterBase.CreateFormatter(columnViewModel.Format);
				args.DisplayText = LocalizeIfTotal(formatter.Format(args.Value), args.ValueType);
			}
		}
		/// <summary>
		/// Cell text comes from the format of ViewModel.Values at the data field's AreaIndex.
		/// Hidden fields are skipped, and so are indexes past the value list, which covers the
		/// hidden format-condition fields.
		/// </summary>
		public void OnCustomCellDisplayText(PivotCellDisplayTextEventArgs args) {
			var pivotGridField = args.DataField;
			if(pivotGridField == null || !pivotGridField.Visible || ViewModel.Values.Count <= pivotGridField.AreaIndex)
				return;
			// Fields that show only a bar get empty text, so the bar is drawn without a number.
			if(showBarOnlyComponentNames.ContainsKey(pivotGridField.Name)) {
				args.DisplayText = string.Empty;
				return;
			}
			var format = ViewModel.Values[pivotGridField.AreaIndex].Format;
			if(format != null) {
				var formatter = FormatterBase.CreateFormatter(format);
				args.DisplayText = formatter.Format(args.Value);
			}
		}
		/// <summary>
		/// Only subtotal headers are wrapped in the localized total pattern, with the value text
		/// inserted into it. Every other value type is returned unchanged.
		/// </summary>
		static string LocalizeIfTotal(string displayText, FieldValueType valueType) {
			return valueType == FieldValueType.Total ?
				 string.Format(DashboardLocalizer.GetString(DashboardStringId.PivotGridTotal), displayText) :
				 displayText;
		}
		/// <summary>
		/// Reads the first drill-down record and takes its property named after the axis plus
		/// DataColumns.DisplayText, for example "Column" followed by that suffix for a column
		/// header. Returns null when there is no drill-down source or the value is null.
		/// </summary>
		object GetDrillDownValue(PivotFieldDisplayTextEventArgs args) {
			PivotDrillDownDataSource pdds = args.CreateDrillDownDataSource();
			if(pdds != null) {
				PropertyDescriptorCollection properties = pdds.GetItemProperties(null);
				var fieldName = string.Format("{0}{1}", args.IsColumn ? DimensionType.Column.ToString() : DimensionType.Row.ToString(), DataColumns.DisplayText);
				PropertyDescriptor pdValueInformers = properties[fieldName];
				object displayText = pdValueInformers.GetValue(pdds[0]);
				if(displayText != null)
					return (string)displayText;
			}
			return null;
		}
		/// <summary>
		/// Copies layout options into the grid. In the compact layout row totals are always shown,
		/// in tree form. Otherwise a Bottom position maps to Far and anything else to Near; Right
		/// column totals map to Far. Values placed in Columns put the data headers in the column
		/// area, otherwise in the row area.
		/// </summary>
		public override void Update(XpfItemModel itemModel) {
			base.Update(itemModel);
			if(ViewModel.LayoutType == PivotLayoutType.Compact) {
				ShowRowTotals = true;
				RowTotalsLocation = FieldRowTotalsLocation.Tree;
			} else {
				RowTotalsLocation = ViewModel.RowTotalsPosition == PivotRowTotalsPosition.Bottom ? FieldRowTotalsLocation.Far : FieldRowTotalsLocation.Near;
				ShowRowTotals = ViewModel.ShowRowTotals;
			}
			ColumnTotalsLocation = ViewModel.ColumnTotalsPosition == PivotColumnTotalsPosition.Right ? FieldColumnTotalsLocation.Far : FieldColumnTotalsLocation.Near;
			PivotDataArea = ViewModel.ValuesPosition == PivotValuesPosition.Columns ? DataFieldArea.ColumnArea : DataFieldArea.RowArea;
		}
		protected override DashboardItemDataInfo LoadDataCore(XpfItemState state) {
			return XpfDataService.GetDashboardItemData(state);
		}
		/// <summary>
		/// UpdateConditionFormatModel must follow UpdatePivotFields, because it appends to
		/// FieldsInternal and looks fields up in it.
		/// </summary>
		protected override void OnDataLoaded(DashboardItemDataInfo result) {
			var viewModel = (PivotDashboardItemViewModel)result.ViewModel;
			MultiData = result.MDData;
			ConditionalModel = result.ConditionalModel;
			UpdatePivotFields(viewModel);
			UpdateConditionFormatModel();
			string[] measures = GetMeasures(result);
			// The last argument is true when values are laid out in rows.
			PivotGridThinClientDataBuilder builder = new PivotGridThinClientDataBuilder(MultiData, measures, ConditionalModel, viewModel.ValuesPosition == PivotValuesPosition.Rows);
			DataViewModel = viewModel;
			Fields = FieldsInternal;
			Data = builder.GetClientData();
		}
		/// <summary>
		/// Requests the item's measures, then the format-condition measures, then the
		/// normalized-value measures. It also sets a converter on each format-condition descriptor
		/// that encodes the matched style indexes as "s" plus each index followed by "s". For
		/// example, {1, 2} becomes "s", then "s1s", then "s1s2s". The 's{index}s' Contains
		/// expressions built in CreateFormatConditionDataFields match this encoding.
		/// </summary>
		string[] GetMeasures(DashboardItemDataInfo info) {
			var viewModel = (PivotDashboardItemViewModel)info.ViewModel;
			var result = viewModel.MeasureIds.ToList();
			result.AddRange(formatCondtionMeasures);
			result.AddRange(normalizedValueMeasures);
			formatCondtionMeasures.ToList().ForEach(x =>
												   {
													   info.MDData.GetFormatConditionMeasureDescriptorByID(x).Converter =
														   o => o is IEnumerable<int> ? ((IEnumerable<int>)o).Aggregate("s", (s, i) => string.Format("{0}{1}s", s, i)) : string.Empty;
												   });
			return result.ToArray();
		}

		/// <summary>
		/// Rebuilds the rule measure lists from ConditionalModel. It adds one invisible data field
		/// per measure, all named with the "FCValue" prefix, then rebuilds FormatConditions against
		/// those fields.
		/// </summary>
		void UpdateConditionFormatModel() {
			formatCondtionMeasures = ConditionalModel.RuleModels.Select(r => r.FormatConditionMeasureId).ToList();
			normalizedValueMeasures = ConditionalModel.RuleModels
				.Where(r => r.ConditionModel is BarConditionModel)
				.Select(r => r.NormalizedValueMeasureId)
				.ToList();
			var pivotColumnViewModels = formatCondtionMeasures.Select(x => new PivotColumnViewModel { DataId = x, ShowValues = true })
				 .Union(normalizedValueMeasures.Select(y => new PivotColumnViewModel { DataId = y, ShowValues = true }));
			CreatePivotFields(pivotColumnViewModels.ToList(), PivotDashboardItemArea.DataItems, false, true);
			FormatConditions = CreateFormatConditionDataFields();
		}
		/// <summary>
		/// Wraps each expanded value in a one-element path, so ["A", "B"] becomes [["A"], ["B"]].
		/// An axis without values gets an empty list rather than null.
		/// </summary>
		protected override ExpandingModel GetUnderlyingExpandingModel(IList columnValues, IList rowValues) {
			PivotDashboardItemExpandCollapseState state = new PivotDashboardItemExpandCollapseState() {
				ColumnState = new PivotAreaExpandCollapseState() { Values = new List<object[]>() },
				RowState = new PivotAreaExpandCollapseState() { Values = new List<object[]>() }
			};
			if(columnValues != null && columnValues.Count > 0)
				state.ColumnState.Values = GetStateValues(columnValues);
			if(rowValues != null && rowValues.Count > 0)
				state.RowState.Values = GetStateValues(rowValues);
			return new ExpandingModel() {
				PivotExpandCollapseState = state
			};
		}
		List<object[]> GetStateValues(IList values) {
			List<object[]> result = new List<object[]>();
			foreach(var item in values)
				result.Add(new object[] { item });
			return result;
		}
		/// <summary>
		/// Only expansion is handled here; collapse requests return at once. The grid's current
		/// collapsed state plus the newly expanded path are sent as the expand state, and the
		/// item's data is queried again under the current master filter. The returned branch is
		/// then fed into the event args for the grid to merge.
		/// </summary>
		void DataSource_ExpandValueRequested(object sender, ChangeValueExpandStateRequestedEventArgs e) {
			if(!e.Expand)
				return;
			// The grid's table holds the current collapse state, so it is read before any new data
			// replaces it.
			UniversalCollapseState collapseState = ((IPivotGridDataSource)_dataSource).Table.SaveCollapsedState(false);
			PivotDashboardItemExpandCollapseState state = new PivotDashboardItemExpandCollapseState();
			state.ColumnState = GetAreaCollapseState(collapseState.ColumnCollapsedState.Rows);
			state.RowState = GetAreaCollapseState(collapseState.RowCollapsedState.Rows);
			if(e.IsColumn)
				state.ColumnState.Values.Add((object[])e.Values);
			else
				state.RowState.Values.Add((object[])e.Values);
			ExpandingModel expand = new ExpandingModel();
			expand.PivotExpandCollapseState = state;
			XpfItemState itemState = GetXpfState(DashboardViewModel.GetMasterItemsState(DashboardItemName));
			itemState.Expand = expand;
			DashboardItemDataInfo result = XpfDataService.GetDashboardItemData(itemState);
			MultiData = result.MDData;
			SetItemData(result, null);
			PivotDashboardItemViewModel viewModel = (PivotDashboardItemViewModel)result.ViewModel;
			// The expanded axis starts at the requested value's axis point, while the other axis
			// starts at its root, so the builder produces only the new branch.
			AxisPoint columnsRoot = e.IsColumn ? MultiData.GetAxisPointByUniqueValues(DimensionType.Column.ToString(), (object[])e.Values) :
															MultiData.GetAxisRoot(DimensionType.Column.ToString());
			AxisPoint rowsRoot = !e.IsColumn ? MultiData.GetAxisPointByUniqueValues(DimensionType.Row.ToString(), (object[])e.Values) :
													   MultiData.GetAxisRoot(DimensionType.Row.ToString());
			// The item data has already been refreshed at this point even when the grid needs no
			// cells.
			if(!e.IsDataRequired) return;
			string[] measures = GetMeasures(result);
			PivotGridThinClientDataBuilder builder = new PivotGridThinClientDataBuilder(MultiData, columnsRoot, rowsRoot,
				measures, ConditionalModel, viewModel.ValuesPosition == PivotValuesPosition.Rows);
			Dictionary<PairRefKey<AxisItem>, PivotGridThinClientDataCollection> hash = builder.GetData();
			List<AxisItem> expandHierarchy = builder.GetExpandHierarchy(e.IsColumn);
			Dictionary<AxisItem, object[]> values = builder.GetValues(e.IsColumn);
			expandHierarchy.ForEach(expand => e.AddExpandHierarchyItem(expand));
			// In each key, First belongs to the column axis and Second to the row axis. Pairs with
			// no item on the expanded axis are skipped. The other axis's values are passed as null
			// when that axis has no item or the item has no stored values.
			foreach(KeyValuePair<PairRefKey<AxisItem>, PivotGridThinClientDataCollection> keyValue in hash) {
				foreach(KeyValuePair<int, PivotTableValue> cell in keyValue.Value.Data) {
					AxisItem expandAxisItem = e.IsColumn ? keyValue.Key.First : keyValue.Key.Second;
					if(expandAxisItem == null)
						continue;
					AxisItem nonExpandAxisItem = e.IsColumn ? keyValue.Key.Second : keyValue.Key.First;
					object[] valuesOfNonExpandAxis = nonExpandAxisItem == null || !values.ContainsKey(nonExpandAxisItem) ? null : values[nonExpandAxisItem];
					e.AddDataItem(expandAxisItem, valuesOfNonExpandAxis, cell.Key, cell.Value);
				}
			}
			_dataSource.ProcessExpandValue(e);
		}
		/// <summary>
		/// Flattens the collapsed rows of every level into one list of value paths, keeping level
		/// order.
		/// </summary>
		PivotAreaExpandCollapseState GetAreaCollapseState(CollapsedStateLevelList stateLevelList) {
			PivotAreaExpandCollapseState areState = new PivotAreaExpandCollapseState();
			areState.Values = new List<object[]>();
			for(int i = 0; i < stateLevelList.AllRowsCount; i++) {
				var collapsedValues = stateLevelList[i].Select(r => (object[])(r.Values)).ToArray();
				foreach(var item in collapsedValues) {
					areState.Values.Add(item);
				}
			}
			return areState;
		}
		/// <summary>
		/// This is a lazy iterator, so clearing and refilling showBarOnlyComponentNames happens
		/// only when FormatConditions is enumerated, and again on every enumeration. Each rule
		/// produces one entry per style index returned by the provider.
		/// </summary>
		IEnumerable<PivotFormatConditionInfo> CreateFormatConditionDataFields() {
			var backgroundColor = (Color)FindResource(PivotItemThemeKeys.CellBackground);
			var provider = new FormatConditionProvider(this, ConditionalModel);
			showBarOnlyComponentNames.Clear();
			for(var pivotRuleIndex = 0; pivotRuleIndex < ConditionalModel.RuleModels.Count; pivotRuleIndex++) {
				IEnumerable<int> indexes = provider.GetStyleIndexes(pivotRuleIndex);
				foreach(var index in indexes) {
					StyleSettingsModel style = ConditionalModel.FormatConditionStyleSettings[index];
					PivotFormatRuleModel rule = (PivotFormatRuleModel)ConditionalModel.RuleModels[pivotRuleIndex];
					if(rule.ConditionModel is BarConditionModel) {
						// A bar rule yields entries only for styles that are bar styles.
						if(!style.IsBarStyle)
							continue;
						if(((BarConditionModel)rule.ConditionModel).BarOptions.ShowBarOnly) {
							string fieldName = GetComponentNameByDataId(rule.ApplyToDataId);
							showBarOnlyComponentNames[fieldName] = null;
						}
						// MinValue and MaxValue shift the 0..1 normalized range by the zero
						// position; a zero position of 0.25 gives -0.25 to 0.75.
						var zeroPosition = GetZeroPosition(rule);
						var minValue = 0.0M - zeroPosition;
						var maxValue = 1.0M - zeroPosition;
						// For a bar, Expression reads the normalized-value field.
						// SelectiveExpression keeps only cells whose encoded style list contains
						// this style index.
						yield return new PivotFormatConditionInfo {
							Rule = rule,
							MaxValue = maxValue,
							MinValue = minValue,
							MeasureName = GetComponentNameByDataId(rule.ApplyToDataId),
							Format = provider.GetBarConditionFormat(rule.ConditionModel, style, backgroundColor),
							NormalizedValueMeasureId = rule.NormalizedValueMeasureId,
							FormatConditionMeasureId = rule.FormatConditionMeasureId,
							FormatConditionStyleSettingsIndex = index,
							Expression = string.Format("[{0}]", GetComponentNameByDataId(rule.NormalizedValueMeasureId)),
							SelectiveExpression = string.Format("Contains([{0}], 's{1}s')", GetComponentNameByDataId(rule.FormatConditionMeasureId), index),
						};
						continue;
					}
					// Requires a field whose model DataId equals the rule's ApplyToDataId; First
					// throws when there is none. Icons in column-area cells are aligned to the
					// top.
					PivotFieldViewModelXpf field = FieldsInternal.First(x => x.Model.DataId == rule.ApplyToDataId);
					Format format = provider.GetConditionFormat(rule.ConditionModel, style, backgroundColor);
					if(field.Area == PivotFieldArea.ColumnArea && format.Icon != null)
						format.IconVerticalAlignment = VerticalAlignment.Top;
					yield return new PivotFormatConditionInfo {
						Rule = rule,
						MeasureName = field.ComponentName,
						Format = format,
						FormatConditionMeasureId = rule.FormatConditionMeasureId,
						FormatConditionStyleSettingsIndex = index,
						Expression = string.Format("Contains([{0}], 's{1}s')",
						GetComponentNameByDataId(rule.FormatConditionMeasureId), index),
					};
				}
			}
		}
		/// <summary>
		/// Reads the zero-position measure at the grand total, meaning no column or row point. A
		/// null value counts as zero.
		/// </summary>
		decimal GetZeroPosition(PivotFormatRuleModel rule) {
			var desc = MultiData.GetZeroPositionMeasureDescriptorByID(rule.ZeroPositionMeasureId);
			var result = MultiData.GetValue(null, null, desc);
			if(result.Value == null) {
				return 0.0M;
			}
			return (decimal)result.Value;
		}
		/// <summary>
		/// First throws unless some field carries this DataId.
		/// </summary>
		string GetComponentNameByDataId(string dataID) {
			return FieldsInternal.First(x => x.Model.DataId == dataID).ComponentName;
		}
		/// <summary>
		/// Rebuilds FieldsInternal from the item's dimensions and values. With values present,
		/// fields are created only if some value output would appear: cells, enabled subtotals, or
		/// grand totals. If no branch matches, the list stays empty. Without values, only the
		/// dimension fields are created, all visible.
		/// </summary>
		void UpdatePivotFields(PivotDashboardItemViewModel viewModel) {
			FieldsInternal = new List<PivotFieldViewModelXpf>();
			var valueItemsExist = viewModel.Values != null && viewModel.Values.Count > 0;
			var columnsExist = viewModel.Columns != null && viewModel.Columns.Count > 0;
			var rowsExist = viewModel.Rows != null && viewModel.Rows.Count > 0;
			if(valueItemsExist) {
				var showValues = viewModel.Values.Any(x => x.ShowValues);
				var showDataTotals = viewModel.Values.Any(x => x.ShowTotals);
				var showDataGrandTotals = viewModel.Values.Any(x => x.ShowGrandTotals);
				var showColumnTotals = true;
				var showRowTotals = true;
				// The last dimension's totals never appear, so only the outer dimensions decide.
				// For columns [Year, Quarter] only Year's ShowTotals counts; a single column
				// leaves the flag true.
				if(columnsExist && viewModel.Columns.Count > 1) {
					var columnsWithoutLastItem = viewModel.Columns.Except(new[] { viewModel.Columns.Last() });
					showColumnTotals = columnsWithoutLastItem.Any(x => x.ShowTotals);
				}
				if(rowsExist && viewModel.Rows.Count > 1) {
					var rowsWithoutLeafItem = viewModel.Rows.Except(new[] { viewModel.Rows.Last() });
					showRowTotals = rowsWithoutLeafItem.Any(x => x.ShowTotals);
				}
				if(columnsExist) {
					if(rowsExist) {
						// Both axes are kept only when cells, enabled subtotals or grand totals
						// would show. Otherwise the next check may keep the columns and values but
						// drop the rows.
						if(showValues || (showDataTotals && ((showColumnTotals && viewModel.ShowColumnTotals) || (showRowTotals && viewModel.ShowRowTotals))) ||
							(showDataGrandTotals && (viewModel.ShowColumnGrandTotals || viewModel.ShowRowGrandTotals))) {
							CreatePivotFields(PatchFieldsViewModel(viewModel.Columns, !showDataTotals), PivotDashboardItemArea.ColumnItems, true);
							CreatePivotFields(PatchFieldsViewModel(viewModel.Rows, !showDataTotals), PivotDashboardItemArea.RowItems, true);
							CreatePivotFields(viewModel.Values, PivotDashboardItemArea.DataItems, true);
							return;
						}
					}
					if(showDataGrandTotals) {
						CreatePivotFields(PatchFieldsViewModel(viewModel.Columns, !showDataTotals), PivotDashboardItemArea.ColumnItems, true);
						CreatePivotFields(viewModel.Values, PivotDashboardItemArea.DataItems, true);
						return;
					}
				} else if(rowsExist) {
					if(showDataGrandTotals) {
						CreatePivotFields(PatchFieldsViewModel(viewModel.Rows, !showDataTotals), PivotDashboardItemArea.RowItems, true);
						CreatePivotFields(viewModel.Values, PivotDashboardItemArea.DataItems, true);
						return;
					}
				} else if(showDataGrandTotals) {
					CreatePivotFields(viewModel.Values, PivotDashboardItemArea.DataItems, true);
					return;
				}
			} else {
				if(columnsExist) {
					CreatePivotFields(viewModel.Columns, PivotDashboardItemArea.ColumnItems);
				}
				if(rowsExist) {
					CreatePivotFields(viewModel.Rows, PivotDashboardItemArea.RowItems);
				}
			}
		}
		/// <summary>
		/// Copies the dimension models and clears ShowTotals when requested, here whenever no value
		/// asks for totals. The caller's models are left untouched.
		/// </summary>
		IList<PivotColumnViewModel> PatchFieldsViewModel(IList<PivotColumnViewModel> fields, bool replaceShowTotals) {
			return fields.Select(x => new PivotColumnViewModel(x.Caption, x.Format, x.DataId) {
				ShowValues = x.ShowValues,
				ShowTotals = replaceShowTotals ? false : x.ShowTotals,
				ShowGrandTotals = x.ShowGrandTotals
			}).ToList();
		}
		/// <summary>
		/// Names each field by area prefix and position within this call, so the second row becomes
		/// "Row_1" with component name "DXComponentNameRow_1". The numbering restarts for every
		/// call.
		/// </summary>
		void CreatePivotFields(IList<PivotColumnViewModel> viewModels, PivotDashboardItemArea area, bool isVisible = true, bool isFormatCondition = false) {
			string prefix = GetFieldNamePrefix(area, isFormatCondition);
			for(int i = 0; i < viewModels.Count; i++) {
				PivotColumnViewModel viewModel = viewModels[i];
				string itemName = string.Format("{0}_{1}", prefix, i);
				FieldsInternal.Add(new PivotFieldViewModelXpf {
					Name = itemName,
					ComponentName = GetComponentName(itemName),
					Model = viewModel,
					Area = PivotEnumExtensions.ToFieldArea(PivotDashboardItemViewControl.GetPivotArea(area)),
					IsVisible = isVisible
				});
				columnViewModels[itemName] = viewModel;
			}
		}
		/// <summary>
		/// Format-condition fields always use "FCValue", whatever the area. Any area other than
		/// columns, rows or data throws.
		/// </summary>
		static string GetFieldNamePrefix(PivotDashboardItemArea area, bool isFormatCondition = false) {
			if(isFormatCondition)
				return "FCValue";
			switch(area) {
				case PivotDashboardItemArea.ColumnItems:
					return DimensionType.Column.ToString();
				case PivotDashboardItemArea.RowItems:
					return DimensionType.Row.ToString();
				case PivotDashboardItemArea.DataItems:
					return "Value";
			}
			throw new InvalidOperationException();
		}
		static string GetComponentName(string fieldName) {
			return PivotGridDashboardComponentNamePrefix + fieldName;
		}
		/// <summary>
		/// Looks up a theme-specific pivot resource through the dashboard control, using the
		/// current theme name.
		/// </summary>
		object FindResource(PivotItemThemeKeys key) {
			return DashboardViewModel.DashboardControl.FindResource(new PivotItemThemeKeyExtension { ResourceKey = key, ThemeName = GetThemeName() });
		}
		public override IList<string> GetPdfProperties() {
			return PdfPropertiesContainer.ExportToPdfPivotOptions;
		}
		/// <summary>
		/// The data point is passed as a factory, so GetPointInfo runs only if the raise method
		/// invokes it.
		/// </summary>
		public void OnMouseDoubleClick(PivotDataPointInfo info) {
			RaiseMouseDoubleClick(() => GetPointInfo(info));
		}
		public void OnMouseUp(PivotDataPointInfo info) {
			RaiseMouseUp(() => GetPointInfo(info));
		}
		public void OnMouseDown(PivotDataPointInfo info) {
			RaiseMouseDown(() => GetPointInfo(info));
		}
		public void OnMouseMove(PivotDataPointInfo info) {
			RaiseMouseMove(() => GetPointInfo(info));
		}
		/// <summary>
		/// A cell contributes its column and row value paths plus the measure id of the value at
		/// the data field's AreaIndex, or an empty id when there is no data field. A header value
		/// contributes a path on its own axis only.
		/// </summary>
		DataPointInfo GetPointInfo(PivotDataPointInfo info) {
			if(info == null)
				return null;
			var dataPoint = new DataPointInfo();
			if(info.CellInfo != null) {
				var cellInfo = info.CellInfo;
				if(cellInfo.ColumnValueInfo != null)
					dataPoint.DimensionValues.Add(DimensionType.Column.ToString(), GetValues(cellInfo.ColumnValueInfo));
				if(cellInfo.RowValueInfo != null)
					dataPoint.DimensionValues.Add(DimensionType.Row.ToString(), GetValues(cellInfo.RowValueInfo));
				string measureId = cellInfo.DataField != null ? ViewModel.Values[cellInfo.DataField.AreaIndex].DataId : string.Empty;
				dataPoint.Measures.Add(measureId);
			}
			if(info.FieldValueInfo != null) {
				string dimensionIndex = info.FieldValueInfo.IsColumn ? DimensionType.Column.ToString() : DimensionType.Row.ToString();
				dataPoint.DimensionValues.Add(dimensionIndex, GetValues(info.FieldValueInfo));
			}
			return dataPoint;
		}
		/// <summary>
		/// Walks from the clicked value up through its parents, skipping null values, then
		/// reverses. For example, leaf "Germany" under "Europe" gives ["Europe", "Germany"].
		/// </summary>
		List<object> GetValues(FieldValueInfo fieldValueInfo) {
			List<object> values = new List<object>();
			FieldValueInfo currentFieldInfo = fieldValueInfo;
			while(currentFieldInfo != null) {
				if(currentFieldInfo.Value != null)
					values.Add(currentFieldInfo.Value);
				currentFieldInfo = currentFieldInfo.Parent;
			}
			values.Reverse();
			return values;
		}
	}
}
