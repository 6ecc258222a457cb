/*
 * Gauge dashboard item view model for WPF: turns multidimensional data into one GaugeElementInfo
 * per gauge and axis point, and maps a clicked element back to a data point description.
 * GetDataSource builds a fresh data controller on each call. It computes each gauge's range once
 * and shares it across that gauge's elements. It builds every element's GaugeModel through
 * CreateGaugeData and then CreateGaugeModel. Gauge settings come from casting ItemViewModel to
 * GaugeDashboardItemViewModel, which throws if the item holds another type.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Linq.Expressions;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardCommon.Data;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardWpf;
using DevExpress.Mvvm.POCO;
namespace  DevExpress.DashboardWpf.Internal {
	public class GaugeItemViewModelXpf : KpiItemViewModelXpf {
		public GaugeItemViewModelXpf(object parent, string itemName) : base(parent, itemName) {
		}
		public override DashboardItemType ItemType { get { return DashboardItemType.Gauge; } }
		public bool ShowGaugeCaptions { get { return ViewModel.ShowGaugeCaptions; } }
		public DevExpress.DashboardCommon.GaugeViewType ViewType { get { return ViewModel.ViewType; } }
		protected override bool IsVisualInteractivitySupported { get { return true; } }
		GaugeDashboardItemViewModel ViewModel { get { return (GaugeDashboardItemViewModel)ItemViewModel; } }
		public override DashboardLayoutItem CreateLayoutItem() {
			return new GaugeDashboardLayoutItem();
		}
		/// <summary>
		/// A null dataInfo yields an empty list, never null. Elements are ordered by gauge, then by
		/// the order of each gauge's axis dictionary.
		/// </summary>
		protected override IEnumerable GetDataSource(DevExpress.DashboardCommon.Native.DashboardRestfulService.DashboardItemDataInfo dataInfo) {
			List<IKpiInteractivityElement> result = new List<IKpiInteractivityElement>();
			if(dataInfo != null) {
				GaugeViewerDataController viewerDataController = new GaugeViewerDataController(dataInfo.MDData, ViewModel, IsDrillUpButtonVisible);
				foreach(GaugeViewModel gaugeViewModel in ViewModel.Gauges) {
					GaugeRangeModel gaugeRange = viewerDataController.CalculateGaugeRange(gaugeViewModel);
					// The call goes through the base KpiViewerDataController type and maps each
					// axis point to that gauge's element data.
					Dictionary<AxisPoint, KpiViewerElementData> dictionary = ((KpiViewerDataController)viewerDataController).GetAxisElementData(gaugeViewModel);
					foreach(var pair in dictionary) {
						var gaugeModel = CreateGaugeModel(gaugeViewModel, CreateGaugeData(pair.Value), gaugeRange);
						// Each element is created through the DevExpress POCO view-model factory,
						// which generates a subclass of GaugeElementInfo. The lambda captures this
						// iteration's gaugeModel and axis point.
						var gae = ViewModelSource.Create<GaugeElementInfo>(() => {
							return new GaugeElementInfo(gaugeViewModel.ID, this, gaugeModel, pair.Key);
						});
						result.Add(gae);
					}
				}
			}
			return result;
		}
		private GaugeData CreateGaugeData(KpiViewerElementData kpiData) {
			return new GaugeData(kpiData.Title, kpiData.SelectionData, kpiData.DeltaValues);
		}
		/// <summary>
		/// A single-value gauge keeps its Value with no target, no indicator and isGood true.
		/// Otherwise the actual value, target, indicator and goodness are taken from the data.
		/// </summary>
		private GaugeModel CreateGaugeModel(GaugeViewModel gaugeViewModel, GaugeData gaugeData, GaugeRangeModel rangeModel) {
			float? targetValue = null;
			DevExpress.DashboardCommon.IndicatorType indicatorType = DevExpress.DashboardCommon.IndicatorType.None;
			bool isGood = true;
			string valueText = gaugeData.ValueText;
			float value = Convert.ToSingle(gaugeData.Value);
			if(!gaugeData.SingleValue) {
				value = Convert.ToSingle(gaugeData.ActualValue);
				targetValue = Convert.ToSingle(gaugeData.TargetValue);
				indicatorType = gaugeData.IndicatorType;
				isGood = gaugeData.IsGood;
			}
			System.Collections.IList values = gaugeData.SelectionValues;
			string[] captionArray = new string[0];
			// Hidden captions leave an empty array. Shown captions use the title, or use the
			// formatter's main title plus a non-empty subtitle when selection values exist; an
			// empty subtitle gives a one-entry array.
			if(ViewModel.ShowGaugeCaptions) {
				captionArray = new string[] { gaugeData.Title };
				if(values != null) {
					var formatter = new DevExpress.DashboardCommon.Native.ElementTitleFormatter(gaugeData.SelectionCaptions);
					var mainTitle = formatter.MainTitle;
					var subTitle = formatter.SubTitle;
					captionArray = string.IsNullOrEmpty(subTitle) ? new string[] { mainTitle } : new string[] { mainTitle, subTitle };
				}
			}
			string[] label = new string[] { valueText };
			GaugeModel result = new GaugeModel(label, captionArray, value, targetValue, rangeModel, values, indicatorType, isGood, Color.Transparent, gaugeViewModel.ID);
			return result;
		}
		public override IList<string> GetPdfProperties() {
			return PdfPropertiesContainer.ExportToPdfGaugesOptions;
		}
		/// <summary>
		/// The sender must be a GaugeElementInfo. Its axis point path is stored under the "Default"
		/// dimension when present. Each gauge whose ID matches is listed under Deltas if it is a
		/// delta gauge, or under Measures otherwise.
		/// </summary>
		public override DataPointInfo GetDataPointInfo(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			var parameter = new DataPointInfo();
			GaugeElementInfo gaugeElementInfo = (GaugeElementInfo)sender;
			var axisPoint = gaugeElementInfo.AxisPoint;
			if(axisPoint != null) parameter.DimensionValues.Add("Default", GetDataPointPath(axisPoint));
			foreach(var gaugeViewModel in ViewModel.Gauges) {
				string id = gaugeViewModel.ID;
				if(id == gaugeElementInfo.ID) {
					if(gaugeViewModel.DataItemType == KpiElementDataItemType.Delta) parameter.Deltas.Add(id);
					else parameter.Measures.Add(id);
				}
			}
			return parameter;
		}
	}
}
