/*
 * Adapts one grid column view model for the WPF grid. It chooses editor settings and cell
 * templates from the column type and display mode, and sets cell tooltip bindings when the column
 * loads. Bar, delta and sparkline queries are forwarded to the owning grid item's data. Those
 * forwards use as-casts of GridViewModel.Data to IBarInfoProvider or GridDataTypedList, so they
 * need the data to implement that type; otherwise the cast gives null and the call throws.
 */
using System.Windows;
using System.Windows.Data;
using System.Windows.Threading;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Dashboard.Themes;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Settings;
using System.Windows.Media;
using DevExpress.Xpf.Dashboard;
namespace DevExpress.DashboardWpf.Internal {
	public class GridColumnViewModelXpf : IGridColumnViewModel {
		public GridColumnViewModelXpf(GridItemViewModelXpf gridViewModel, GridColumnViewModel columnViewModel) {
			this.GridViewModel = gridViewModel;
			this.ColumnViewModel = columnViewModel;
		}
		/// <summary>
		/// The zero position and normalized values from the grid data feed CalculateBounds when a
		/// bar is drawn.
		/// </summary>
		public decimal GetZeroPosition(string columnId) {
			return (GridViewModel.Data as IBarInfoProvider).GetZeroPosition(columnId);
		}
		public decimal NormalizeValue(string columnId, object value) {
			return (GridViewModel.Data as IBarInfoProvider).NormalizeValue(columnId, value);
		}
		/// <summary>
		/// Falls back to the data attribute id when the column has no data id. The hyperlink ids
		/// below use DataId directly, without this fallback.
		/// </summary>
		public string DataId { get { return ColumnViewModel.DataId ?? ColumnViewModel.DataAttributeId; } }
		public GridDataTypedList Data { get { return GridViewModel.Data as GridDataTypedList; } }
		public GridItemViewModelXpf GridViewModel { get; private set; }
		public DevExpress.DashboardCommon.ViewModel.GridColumnViewModel ColumnViewModel { get; private set; }
		public bool IsHiddenColumn { get; set; }
		public System.Windows.Data.BindingBase ToolTip { get; set; }
		/// <summary>
		/// Sparkline columns are the only type excluded from filtering.
		/// </summary>
		public bool AllowFiltering { get { return ColumnViewModel.ColumnType != GridColumnType.Sparkline; } }
		/// <summary>
		/// A hyperlink cell reads its display text from a companion field named by the data id plus
		/// the display-text postfix, and reads its URL from the data id field itself.
		/// </summary>
		public string HyperlinkDisplayTextDataId { get { return ColumnViewModel.DataId + GridMultiDimensionalDataSource.DisplayTextPostfix; } }
		public string HyperlinkUrlDataId { get { return ColumnViewModel.DataId; } }
		public DevExpress.DashboardCommon.Native.FormatterBase Formatter { get; set; }
		public bool IgnoreDeltaColor { get { return ColumnViewModel.IgnoreDeltaColor; } }
		/// <summary>
		/// Bar-only columns get a tooltip bound to their display-text field. Sparkline columns get
		/// one bound to their sparkline tooltip field; because that check runs second, its binding
		/// wins if both apply. The sender's DataContext must be a GridColumnViewModelXpf, or the
		/// cast throws.
		/// </summary>
		public void OnLoaded(DevExpress.Xpf.Grid.GridColumn sender) {
			if(GridViewModel.IsBarOnlyColumn(sender.FieldName))
				sender.CellToolTipBinding = new Binding("DataContext." + sender.FieldName + GridMultiDimensionalDataSource.DisplayTextPostfix);
			GridColumnViewModelXpf viewModel = (GridColumnViewModelXpf)sender.DataContext;
			if(viewModel.ColumnViewModel.ColumnType == GridColumnType.Sparkline)
				sender.CellToolTipBinding = new Binding("DataContext." + viewModel.DataId + DevExpress.DashboardCommon.Native.DashboardRestfulService.XpfGridSparklineToolTipPD.PostFix);
		}
		/// <summary>
		/// Bar mode passes this column to BarEditSettings so it can query bar positions. Image mode
		/// shows images unstretched. Every other mode uses a text editor that wraps when the grid's
		/// WordWrap is on, with any alignment other than General mapped to Right.
		/// </summary>
		public BaseEditSettings CreateEditSettings() {
			switch(ColumnViewModel.DisplayMode) {
				case GridColumnDisplayMode.Bar:
					return new BarEditSettings(this);
				case GridColumnDisplayMode.Image:
					return new ImageEditSettings() { Stretch = System.Windows.Media.Stretch.None };
				default:
					TextEditSettings result = new TextEditSettings();
					result.TextWrapping = GridViewModel.ViewModel.WordWrap ? TextWrapping.Wrap : TextWrapping.NoWrap;
					GridColumnHorzAlignment alignment = ColumnViewModel.HorzAlignment;
					result.HorizontalContentAlignment = alignment == GridColumnHorzAlignment.General ? EditSettingsHorizontalAlignment.Default : EditSettingsHorizontalAlignment.Right;
					return result;
			}
		}
		/// <summary>
		/// Only ValueAndIndicator mode reads the delta from the grid data. Every other mode returns
		/// IndicatorType.None with IsGood left at its default.
		/// </summary>
		public DeltaValueInfo CreateDeltaValueInfo(int value) {
			if(ColumnViewModel.DeltaDisplayMode == GridDeltaDisplayMode.ValueAndIndicator) {
				var deltaValue = Data.GetDeltaValue(DataId, value);
				return new DeltaValueInfo() {
					IndicatorType = (IndicatorType)deltaValue.IndicatorType.ToEnum<DevExpress.DashboardCommon.IndicatorType, IndicatorType>(),
					IsGood = deltaValue.IsGood
				};
			}
			return new DeltaValueInfo() { IndicatorType = IndicatorType.None}; 
		}
		public SparklineStyleSettings CreateSparklineEditSettings() {
			return SparklineInfo.CreateStyleSettings(ColumnViewModel.SparklineOptions);
		}
		/// <summary>
		/// Hidden columns are checked first and take precedence over the column type. The getter
		/// and setter lambdas give the resource provider access to the selector's matching template
		/// property.
		/// </summary>
		public DataTemplate SelectColumnTemplate(GridColumnGeneratorTemplateSelector selector, DashboardResourceProvider<GridItemThemeKeyExtension, GridItemThemeKeys> resourceProvider) {
			if(IsHiddenColumn) 
				return resourceProvider.GetResource(GridItemThemeKeys.DataTemplateHiddenColumn, () => selector.HiddenColumnTemplate, x => selector.HiddenColumnTemplate = x);
			switch(ColumnViewModel.ColumnType) {
				// Delta columns get the delta template only in Delta display mode; otherwise they
				// fall through to null.
				case GridColumnType.Delta:
					if(ColumnViewModel.DisplayMode == GridColumnDisplayMode.Delta)
						return resourceProvider.GetResource(GridItemThemeKeys.DataTemplateDeltaColumn, () => selector.DeltaTemplate, x => selector.DeltaTemplate = x);
					break;
				// Sparkline columns choose between two templates depending on whether start and
				// end values are shown.
				case GridColumnType.Sparkline:
					if(ColumnViewModel.ShowStartEndValues)
						return resourceProvider.GetResource(GridItemThemeKeys.DataTemplateStartEndSparklineColumn, () => selector.StartEndSparklineTemplate, x => selector.StartEndSparklineTemplate = x);
					else return resourceProvider.GetResource(GridItemThemeKeys.DataTemplateSparklineColumn, () => selector.SparklineTemplate, x => selector.SparklineTemplate = x);
				case GridColumnType.Hyperlink:
					// Hyperlink columns need a data id for their template; other cases, including
					// unlisted column types, return null.
					if(ColumnViewModel.DataId != null)
						return resourceProvider.GetResource(GridItemThemeKeys.DataTemplateHyperlinkColumn, () => selector.HyperlinkColumnTemplate, x => selector.HyperlinkColumnTemplate = x);
					break;
			}
			return null;
		}
		public string GetSparklineTextValue(int value, bool isStartValue) {
			return Data.GetSparklineTextValue(DataId, value, isStartValue);
		}
		/// <summary>
		/// The computation is delegated to BarBoundsCalculator. The normalized and zero values come
		/// from NormalizeValue and GetZeroPosition.
		/// </summary>
		public System.Drawing.Rectangle CalculateBounds(System.Drawing.Rectangle targetBounds, decimal normalizedValue, decimal zeroValue, bool allowNegativeAxis) {
			return DevExpress.DashboardCommon.Native.BarBoundsCalculator.CalculateBounds(targetBounds, normalizedValue, zeroValue, allowNegativeAxis);
		}
	}
}
