/*
 * Serves as the WPF view model for a grid dashboard item. It turns loaded grid data into bindable
 * columns, totals, format conditions and cell display text, and it routes grid mouse events to a
 * grid interactivity controller for master filtering and selection. LoadDataCore and OnDataLoaded
 * store the multidimensional data and the row data source, set ConditionalModel and Data, and then
 * raise the Columns change. Reading Columns rebuilds the column list and the format conditions,
 * and Totals reads the list that the last Columns read built. Cell text comes from companion
 * display-text properties in the data source, and bar-only columns get empty text.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;
    using DevExpress.DashboardCommon;
    using DevExpress.DashboardCommon.Native;
    using DevExpress.DashboardCommon.Native.DashboardRestfulService;
    using DevExpress.DashboardCommon.Viewer;
    using DevExpress.DashboardCommon.ViewerData;
    using DevExpress.DashboardCommon.ViewModel;
    using DevExpress.DashboardWpf;
    using DevExpress.Data;
    using DevExpress.Mvvm;
    using DevExpress.Mvvm.DataAnnotations;
    using DevExpress.Mvvm.POCO;
    using DevExpress.Xpf.Dashboard.Themes;
    using DevExpress.Xpf.Editors;
    using DevExpress.Xpf.Grid;
    using System.Windows;
    using System.Windows.Media;
    using System.Windows.Input;
    using System.Linq;

    [POCOViewModel]
    public class GridItemViewModelXpf : BaseDashboardItemViewModelXpf, IGridInteractivityClient, IInteractivityClient, IGridItemViewModel {
        /// <summary>
        /// Multidimensional data from the last load. Column formatters and the mapping from unique
        /// values to axis points both use it, and it stays null until data is first loaded.
        /// </summary>
        DevExpress.DashboardCommon.ViewerData.MultiDimensionalData mdData;
        /// <summary>
        /// Row source for the grid. A ListSourceIndex, row handle or row index is used directly as
        /// an index into it.
        /// </summary>
        GridMultiDimensionalDataSource dataSource;
        /// <summary>
        /// Cache that is filled on each read of Columns. Totals reads it, so Totals stays empty
        /// until Columns has been read at least once.
        /// </summary>
        List<GridColumnViewModelXpf> columns;
        /// <summary>
        /// Used as a set of field names (every value is null) whose bar condition hides the cell
        /// text and shows only the bar.
        /// </summary>
        Hashtable showBarOnlyColumns = new Hashtable();
        MultiSelectMode multiSelectMode;

        public override DashboardItemType ItemType { get { return DashboardItemType.Grid; } }
        public ICommand CustomColumnDisplayTextCommand { get; set; }
        public ICommand CustomSummaryCommand { get; set; }
        public ICommand MouseDoubleClickCommand { get; set; }
        public ICommand MouseUpCommand { get; set; }
        public ICommand MouseDownCommand { get; set; }
        public ICommand MouseMoveCommand { get; set; }
        public virtual IEnumerable<object> FormatConditions { get; protected set; }
        public virtual IList SelectedItems { get; set; }
        /// <summary>
        /// A focused row is exposed only in single master filter mode. In any other mode the getter
        /// returns null and the setter does nothing.
        /// </summary>
        public virtual object CurrentItem {
            get { return AllowInitiallyFocusedRow ? this.GridInteractivityController.CurrentItem : null; }
            set {
                if(AllowInitiallyFocusedRow)
                    this.GridInteractivityController.CurrentItem = value;
            }
        }
        public MultiSelectMode SelectionMode { get { return multiSelectMode; } }
        public bool AllowInitiallyFocusedRow { get { return MasterFilterMode == DashboardItemMasterFilterMode.Single; } }
        /// <summary>
        /// Row navigation is turned on only while interactivity is enabled, so a non-interactive
        /// grid shows no focused row.
        /// </summary>
        public GridViewNavigationStyle NavigationStyle { get { return IsInteractivityEnabled ? GridViewNavigationStyle.Row : GridViewNavigationStyle.None; } }

        /// <summary>
        /// Builds a new list on every read and replaces the cached field, so each read produces
        /// fresh column view models.
        /// </summary>
        public IEnumerable Columns {
            get {
                columns = new List<GridColumnViewModelXpf>();
                foreach(GridColumnViewModel column in ViewModel.Columns) {
                    // Each visible column gets a numeric or date-time formatter from mdData, or
                    // null when no format applies.
                    columns.Add(ViewModelSource.Create(() => new GridColumnViewModelXpf(this, column) {
                        Formatter = GetColumnFormatter(column.DataId)
                    }));
                }

                // Without conditional formatting, no hidden columns are added and FormatConditions
                // keeps its previous value.
                if(ConditionalModel == null)
                    return columns;

                FormatConditions = GetFormatConditions();
                // One hidden column per rule, bound to the rule's format condition measure, so
                // that the condition expressions can reference that field in the grid.
                foreach(FormatRuleModelBase rule in ConditionalModel.RuleModels) {
                    columns.Add(ViewModelSource.Create(() => new GridColumnViewModelXpf(this, new GridColumnViewModel() {
                        DataId = rule.FormatConditionMeasureId
                    }) { IsHiddenColumn = true}));
                }
                // Hidden columns for the display-text companions of bar-only fields. For a field
                // "Sales" the column is "Sales" plus DisplayTextPostfix.
                foreach(string fieldName in showBarOnlyColumns.Keys) {
                    columns.Add(ViewModelSource.Create(() => new GridColumnViewModelXpf(this, new GridColumnViewModel() {
                        DataId = fieldName + GridMultiDimensionalDataSource.DisplayTextPostfix
                    }) { IsHiddenColumn = true }));
                }
                return columns;
            }
        }
        public bool HasTotals { get { return ViewModel.TotalsCount > 0; } }
        /// <summary>
        /// Pairs each total with the DataId of its owning column, so the summary item can be
        /// attached to that column.
        /// </summary>
        public IEnumerable Totals {
            get {
                List<object> totals = new List<object>();
                if(columns != null) {
                    GridColumnViewModel column;
                    foreach(GridColumnViewModelXpf col in columns) {
                        column = col.ColumnViewModel;
                        foreach(GridColumnTotalViewModel total in column.Totals) {
                            totals.Add(new GridSummaryItemViewModelXpf() { Total = total, DataId = column.DataId });
                        }
                    }
                }
                return totals;
            }
        }
        public virtual IEnumerable Data { get; set; }
        public TextWrapping TextWrapping { get { return ViewModel.WordWrap ? TextWrapping.Wrap : TextWrapping.NoWrap; } }

        public GridDashboardItemViewModel ViewModel { get { return (GridDashboardItemViewModel)ItemViewModel; } }
        public virtual ConditionalFormattingModel ConditionalModel { get; protected set; }
        protected override bool IsVisualInteractivitySupported { get { return true; } }
        IGridVisualInteractivityController GridInteractivityController { get { return (IGridVisualInteractivityController)this.InteractivityController; } }

        public GridItemViewModelXpf(object parent, string itemName)
            : base(parent, itemName) {
            CustomColumnDisplayTextCommand = CreateCustomColumnDisplayTextCommand();
            CustomSummaryCommand = CreateCustomSummaryCommand();
            MouseDoubleClickCommand = CreateMouseDoubleClickCommand();
            MouseUpCommand = CreateMouseUpCommand();
            MouseDownCommand = CreateMouseDownCommand();
            MouseMoveCommand = CreateMouseMoveCommand();
        }
        /// <summary>
        /// Does nothing in AutoFitToGrid mode. Otherwise it sizes columns to their content and then
        /// turns those widths into star widths. For example, measured widths of 80 and 120 become
        /// 80* and 120*, which share the grid width 2:3. In AutoFitToContents mode the measured
        /// width also becomes the minimum width, so a column never shrinks below its content.
        /// </summary>
        public void BestFit(DevExpress.Xpf.Grid.GridControl grid) {
            if(ViewModel.ColumnWidthMode == GridColumnWidthMode.AutoFitToGrid)
                return;

            ((TableView)grid.View).BestFitColumns();
            // Batches the width changes so the layout is updated once and not once per column.
            grid.Columns.BeginUpdate();
            foreach(GridColumn column in grid.Columns) {
                if(ViewModel.ColumnWidthMode == GridColumnWidthMode.AutoFitToContents)
                    column.MinWidth = column.Width.Value;
                column.Width = new GridColumnWidth(column.Width.Value, GridColumnUnitType.Star);
            }
            grid.Columns.EndUpdate();
        }

        /// <summary>
        /// The select mode is recomputed only when interactivity is enabled. Otherwise the previous
        /// mode stays in place.
        /// </summary>
        public override void Update(XpfItemModel itemModel) {
            base.Update(itemModel);
            if(IsInteractivityEnabled)
                multiSelectMode = GetDefaultSelectMode(MasterFilterMode);
        }
        public override DashboardLayoutItem CreateLayoutItem() {
            return new GridDashboardLayoutItem();
        }
        public bool IsBarOnlyColumn(string fieldName) {
            return showBarOnlyColumns.ContainsKey(fieldName);
        }
        /// <summary>
        /// A deferred iterator, so its body runs only when the result is enumerated. For each rule
        /// and each of its style indexes it yields one condition. The marker test
        /// Contains([measure], 's3s') selects rows tagged with style 3. The surrounding 's' keeps
        /// index 3 from matching a tag such as 's13s'.
        /// </summary>
        public virtual IEnumerable<object> GetFormatConditions() {
            // A theme color that is passed to both format builders.
            Color white = (Color)FindResource(GridItemThemeKeys.FormatConditionWhiteColor);
            FormatConditionProvider provider = new FormatConditionProvider(this, ConditionalModel);
            // Runs at the start of each enumeration, so a full enumeration rebuilds the bar-only
            // set from the current rules.
            showBarOnlyColumns.Clear();
            for(int i = 0; i < ConditionalModel.RuleModels.Count; i++) {
                IEnumerable<int> styleIndexes = provider.GetStyleIndexes(i);
                foreach(int styleIndex in styleIndexes) {
                    StyleSettingsModel styleModel = ConditionalModel.FormatConditionStyleSettings[styleIndex];
                    GridFormatRuleModel ruleModel = (GridFormatRuleModel)ConditionalModel.RuleModels[i];
                    if(ruleModel.ConditionModel is BarConditionModel) {
                        // The Contains check prevents Hashtable.Add from throwing on a duplicate
                        // key when several rules or style indexes target the same column.
                        if(((BarConditionModel)ruleModel.ConditionModel).BarOptions.ShowBarOnly &&
                            !showBarOnlyColumns.Contains(ruleModel.ApplyToDataId)) {
                            AddShowBarOnlyColumn(ruleModel.ApplyToDataId);
                        }
                        // A bar is drawn from the normalized value measure. The style marker acts
                        // only as the selective expression that limits which rows show it.
                        yield return new GridFormatConditionInfo() {
                            Rule = ruleModel,
                            StyleSettingsModel = styleModel,
                            Expression = string.Format("[{0}]", ruleModel.NormalizedValueMeasureId),
                            SelectiveExpression = string.Format("Contains([{0}], 's{1}s')", ruleModel.FormatConditionMeasureId, styleIndex),
                            Format = provider.GetBarConditionFormat(ruleModel.ConditionModel, styleModel, white)
                        };
                        // Skips the generic condition so that a bar rule yields only its bar
                        // entry.
                        continue;
                    }
                    yield return new GridFormatConditionInfo() {
                        Rule = ruleModel,
                        StyleSettingsModel = styleModel,
                        Expression = string.Format("Contains([{0}], 's{1}s')", ruleModel.FormatConditionMeasureId, styleIndex),
                        Format = provider.GetConditionFormat(ruleModel.ConditionModel, styleModel, white)
                    };
                }
            }
        }
        /// <summary>
        /// Applies the master filter first and then brings the grid selection in line with the same
        /// tuples. In single mode it raises CurrentItem so the focused row follows the new filter.
        /// </summary>
        public override void SetUserMasterFilter(IEnumerable<IEnumerable<object>> rows) {
            List<AxisPointTuple> tuples = GetTuples(rows);
            this.GridInteractivityController.SetMasterFilter(tuples);
            this.GridInteractivityController.UpdateSelection(tuples);
            if(AllowInitiallyFocusedRow)
                RaisePropertyChanged("CurrentItem");
        }
        void AddShowBarOnlyColumn(string fieldName) {
            showBarOnlyColumns.Add(fieldName, null);
        }
        /// <summary>
        /// Takes the select mode from the new controller, so the mode matches the controller's
        /// master filter mode when interactivity is on.
        /// </summary>
        protected override VisualInteractivityController CreateVisualInteractivityController(DashboardItemVisualInteractivityWpfEventArgs eventArgs) {
            GridVisualInteractivityController controller = new GridVisualInteractivityController(this, eventArgs);
            if(controller.IsInteractivityEnabled)
                multiSelectMode = GetDefaultSelectMode(controller.MasterFilterMode);
            return controller;
        }

        /// <summary>
        /// The command factories are virtual and are called from the constructor, so overrides in
        /// derived classes run before a derived constructor body.
        /// </summary>
        protected virtual ICommand CreateCustomColumnDisplayTextCommand() {
            return new DelegateCommand<CustomColumnDisplayTextEventArgs>((args) => OnCustomColumnDisplayText(args));
        }
        protected virtual ICommand CreateCustomSummaryCommand() {
            return new DelegateCommand<ItemEventArgsBase<CustomSummaryEventArgs>>((args) => OnCustomSummary(args));
        }
        protected virtual ICommand CreateMouseDoubleClickCommand() {
            return new DelegateCommand<ItemEventArgsBase<MouseButtonEventArgs>>((args) => OnGridMouseDoubleClick(args));
        }
        protected virtual ICommand CreateMouseUpCommand() {
            return new DelegateCommand<ItemEventArgsBase<MouseButtonEventArgs>>((args) => OnGridMouseUp(args));
        }
        protected virtual ICommand CreateMouseDownCommand() {
            return new DelegateCommand<ItemEventArgsBase<MouseButtonEventArgs>>((args) => OnGridMouseDown(args));
        }
        protected virtual ICommand CreateMouseMoveCommand() {
            return new DelegateCommand<ItemEventArgsBase<MouseEventArgs>>((args) => OnGridMouseMove(args));
        }

        /// <summary>
        /// A negative ListSourceIndex is not a data source row. Its text comes from the
        /// special-values helper or, failing that, from the column formatter, and the grid's text
        /// is replaced only when the result is non-empty.
        /// </summary>
        public void OnCustomColumnDisplayText(CustomColumnDisplayTextEventArgs args) {
            string displayText;
            GridColumnViewModelXpf column;
            if(args.ListSourceIndex < 0) {
                if(!SpecialValuesHelper.TryGetDisplayText(args.Value, out displayText)) {
                    column = args.Column.DataContext as GridColumnViewModelXpf;
                    if(column != null && column.Formatter != null)
                        displayText = column.Formatter.Format(args.Value);
                }
                if(!string.IsNullOrEmpty(displayText))
                    args.DisplayText = displayText;
                return;
            }
            // An index beyond the current data source leaves the grid's own text in place.
            if(args.ListSourceIndex >= dataSource.Count)
                return;
            // Data rows read their text from the companion display-text property. Bar-only columns
            // get an empty string so only the bar is visible.
            string propertyName = args.Column.FieldName + GridMultiDimensionalDataSource.DisplayTextPostfix;
            if(dataSource.Properties.Contains(propertyName)) {
                displayText = dataSource.Properties[propertyName].GetValue(dataSource[args.ListSourceIndex]).ToString();
                args.DisplayText = showBarOnlyColumns.Contains(args.Column.FieldName) ? string.Empty : displayText;
            }
        }
        /// <summary>
        /// Checks the dimension, measure and delta descriptors in that order, and a later match
        /// overwrites an earlier one. A numeric format takes precedence over a date-time format.
        /// The result is null when data isn't loaded or no format is found.
        /// </summary>
        FormatterBase GetColumnFormatter(string columnId) {
            if(mdData == null)
                return null;
            ValueFormatViewModel valueFormat = null;
            DashboardCommon.ViewerData.DimensionDescriptor dimensionDescriptor = mdData.GetDimensionDescriptorByID(columnId);
            if(dimensionDescriptor != null)
                valueFormat = dimensionDescriptor.InternalDescriptor.Format;
            MeasureDescriptor measureDescriptor = mdData.GetMeasureDescriptorByID(columnId);
            if(measureDescriptor != null)
                valueFormat = measureDescriptor.InternalDescriptor.Format;
            DeltaDescriptor deltaDescriptor = mdData.GetDeltaDescriptorById(columnId);
            if(deltaDescriptor != null)
                valueFormat = new ValueFormatViewModel(deltaDescriptor.InternalDescriptor.DisplayFormat);
            if(valueFormat != null) {
                if(valueFormat.NumericFormat != null)
                    return NumericFormatter.CreateInstance(valueFormat.NumericFormat);
                if(valueFormat.DateTimeFormat != null)
                    return DateTimeFormatter.CreateInstance(valueFormat.DateTimeFormat);
            }
            return null;
        }
        /// <summary>
        /// Fills a total with display text from the data held by Data, keyed by the summary item's
        /// Tag. When Data is not a GridDataTypedList, the summary is left unset.
        /// </summary>
        public void OnCustomSummary(ItemEventArgsBase<CustomSummaryEventArgs> e) {
            CustomSummaryEventArgs args = e.OriginalEvent;
            GridDataTypedList data = this.Data as GridDataTypedList;
            if(data != null) {
                DevExpress.DashboardCommon.ViewerData.MultiDimensionalData mdData = data.MdData;
                GridSummaryItem gridSummaryItem = (GridSummaryItem)args.Item;
                string str = mdData.GetValue(gridSummaryItem.Tag.ToString()).DisplayText;
                args.TotalValue = str;
                args.TotalValueReady = true;
            }
        }
        /// <summary>
        /// Interactivity is processed first, and the public event gets a delegate, so the data
        /// point info is built only if the event needs it.
        /// </summary>
        public void OnGridMouseDoubleClick(ItemEventArgsBase<MouseButtonEventArgs> args) {
            ProcessMouseAction(args, (rowHandle) => this.GridInteractivityController.ProcessMouseDoubleClick(rowHandle));
            RaiseMouseDoubleClick(() => GetDataPointInfo((GridControl)args.Sender, args.OriginalEvent));
        }
        public void OnGridMouseUp(ItemEventArgsBase<MouseButtonEventArgs> args) {
            ProcessMouseAction(args, (rowHandle) => this.GridInteractivityController.ProcessMouseClick(rowHandle));
            RaiseMouseUp(() => GetDataPointInfo((GridControl)args.Sender, args.OriginalEvent));
        }
        /// <summary>
        /// Down and move only raise events and do not change selection or filtering.
        /// </summary>
        public void OnGridMouseDown(ItemEventArgsBase<MouseButtonEventArgs> args) {
            RaiseMouseDown(() => GetDataPointInfo((GridControl)args.Sender, args.OriginalEvent));
        }
        public void OnGridMouseMove(ItemEventArgsBase<MouseEventArgs> args) {
            RaiseMouseMove(() => GetDataPointInfo((GridControl)args.Sender, args.OriginalEvent));
        }
        /// <summary>
        /// Returns null when the mouse isn't over a row (row handle int.MinValue). The row's
        /// dimension values are stored under the "Default" key. Measure and sparkline columns are
        /// both reported as measures, delta columns as deltas, and any other column type is
        /// skipped.
        /// </summary>
        DataPointInfo GetDataPointInfo(GridControl gridControl, MouseEventArgs args) {
            int rowHandle = gridControl.View.GetRowHandleByMouseEventArgs(args);
            if(rowHandle != int.MinValue) {
                DataPointInfo info = new DataPointInfo();
                IList values = GridInteractivityController.GetValues(rowHandle);
                if(values != null)
                    info.DimensionValues.Add("Default", values);
                foreach(GridColumnViewModel column in ViewModel.Columns) {
                    switch(column.ColumnType) {
                        case GridColumnType.Measure:
                        case GridColumnType.Sparkline:
                            info.Measures.Add(column.DataId);
                            break;
                        case GridColumnType.Delta:
                            info.Deltas.Add(column.DataId);
                            break;
                    }
                }

                return info;
            }
            return null;
        }
        /// <summary>
        /// Acts only on mouse arguments that pass CheckMouseButtonEventArgs. The event is marked
        /// handled only when a row was hit, so clicks on empty space still reach the grid.
        /// </summary>
        void ProcessMouseAction(ItemEventArgsBase<MouseButtonEventArgs> args, Action<int> command) {
            if(!CheckMouseButtonEventArgs(args.OriginalEvent))
                return;
            GridControl gridControl = (GridControl)args.Sender;
            int rowHandle = gridControl.View.GetRowHandleByMouseEventArgs(args.OriginalEvent);
            if(rowHandle != int.MinValue) {
                command(rowHandle);
                args.OriginalEvent.Handled = true;
            }
        }

        /// <summary>
        /// Toggles between MultipleRow and the default mode. In multiple filter mode that gives
        /// Row, then MultipleRow, then Row. In single mode it gives None, then MultipleRow, then
        /// None.
        /// </summary>
        protected override void OnMultiSelect() {
            base.OnMultiSelect();
            multiSelectMode = multiSelectMode == MultiSelectMode.MultipleRow ? GetDefaultSelectMode(MasterFilterMode) : MultiSelectMode.MultipleRow;
        }

        protected override InteractivityControllerBase CreateInteractivityController(DataDashboardItem dataDashboardItem) {
            return new GridInteractivityController(TargetAxis, this, dataDashboardItem);
        }

        /// <summary>
        /// Stores the data sources right away, so formatters and display-text lookups can use them
        /// before OnDataLoaded runs.
        /// </summary>
        protected override DashboardItemDataInfo LoadDataCore(XpfItemState state) {
            DashboardItemDataInfo dataInfo = XpfDataService.GetGridData(state);
            InitializeDataSource(dataInfo);
            return dataInfo;
        }

        /// <summary>
        /// Sets the data sources before Data and before the Columns notification, so the rebuilt
        /// columns get formatters from the new data. Selected items are copied only outside single
        /// mode, where CurrentItem carries the selection. The copy sits inside
        /// BeginUpdate/EndUpdate so the controller processes it as one update.
        /// </summary>
        protected override void OnDataLoaded(DashboardItemDataInfo result) {
            InitializeDataSource(result);
            ConditionalModel = result.ConditionalModel;
            Data = new GridDataTypedList(result);
            IGridVisualInteractivityController interactivityController = GridInteractivityController;
            interactivityController.BeginUpdate();
            try {
                if(!AllowInitiallyFocusedRow)
                    SelectedItems = interactivityController.SelectedItems;
            } finally {
                interactivityController.EndUpdate();
            }
            RaisePropertyChanged("Columns");
            RaisePropertiesChanged("NavigationStyle");
        }

        void InitializeDataSource(DashboardItemDataInfo data) {
            this.mdData = data.MDData;
            this.dataSource = (GridMultiDimensionalDataSource)data.Data;
        }

        /// <summary>
        /// Reads the navigation URL for the given row from the column's hyperlink URL property in
        /// the data source.
        /// </summary>
        public void OnNavigate(HyperlinkEditRequestNavigationEventArgs args, int rowIndex) {
            EditGridCellData cell = (EditGridCellData)((HyperlinkEdit)args.OriginalSource).DataContext;
            GridColumnViewModelXpf column = (GridColumnViewModelXpf)cell.Column.DataContext;
            PropertyDescriptor propertyDescriptor = dataSource.Properties[column.HyperlinkUrlDataId];
            args.NavigationUrl = propertyDescriptor.GetValue(dataSource[rowIndex]).ToString();
        }
        /// <summary>
        /// Multiple master filter mode allows row selection. Any other mode allows none.
        /// </summary>
        MultiSelectMode GetDefaultSelectMode(DashboardItemMasterFilterMode mode) {
            return mode == DashboardItemMasterFilterMode.Multiple ? MultiSelectMode.Row : MultiSelectMode.None;
        }

        #region IGridInteractivityClient
        /// <summary>
        /// Rows are axis points. With a dimension ID the ancestor point on that dimension is
        /// returned, and without one the point itself. The result is null when there is no data.
        /// </summary>
        object IGridInteractivityClient.GetDataRowValue(int rowHandle, string dimensionId) {
            if(dataSource != null && dataSource.Count > 0) {
                AxisPoint point = (AxisPoint)dataSource[rowHandle];
                return dimensionId == null ? point : AxisPoint.GetParent(point, dimensionId);
            }
            return null;
        }
        int IGridInteractivityClient.GetValueIndex(object[] value) {
            if(mdData != null && dataSource != null) {
                // The value is looked up on the first target axis; the first matching row index is
                // returned. It returns -1 when data is not loaded or no row matches.
                AxisPoint point = mdData.GetAxisPointByUniqueValues(TargetAxis.First(), value);
                return dataSource.GetRowIndices(new AxisPoint[] { point }).DefaultIfEmpty(-1).First();
            }
            return -1;
        }
        /// <summary>
        /// Needs loaded data, because mdData is used here without a null check.
        /// </summary>
        AxisPointTuple IGridInteractivityClient.GetTuple(object[] value) {
            return new AxisPointTuple(mdData.GetAxisPointByUniqueValues(TargetAxis.First(), value));
        }
        /// <summary>
        /// Passes a delegate so the current master filter values are computed only when they are
        /// needed.
        /// </summary>
        void IGridInteractivityClient.OnSelectionChanged() {
            OnItemSelectionChanged(() => GetCurrentMasterFilterValues());
        }
        #endregion
        /// <summary>
        /// Resolves a grid theme key against the current theme name through the dashboard control's
        /// resources.
        /// </summary>
        object FindResource(GridItemThemeKeys key) {
            return DashboardViewModel.DashboardControl.FindResource(new GridItemThemeKeyExtension() { ResourceKey = key, ThemeName = this.GetThemeName() });
        }
        public override IList<string> GetPdfProperties() {
            return PdfPropertiesContainer.ExportToPdfGridOptions;
        }
    }
}
