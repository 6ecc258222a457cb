/*
 * Builds a card item's elements from loaded data. A CardViewerDataController pairs each axis point
 * with card layout data, and each pair becomes a CardLayoutDataXpf element that the KPI base class
 * uses for highlighting, selection and mouse events. When any card lacks a layout, the cards are
 * hidden and a warning is shown instead. GetDataPointInfo maps an element back to its dimension
 * path and to its measure or delta id.
 */
using System.Collections.Generic;
using System.Windows.Controls;
using System.Collections;
using DevExpress.DashboardCommon.Localization;
using System.Linq;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewModel;
using System.Windows;
using DevExpress.Mvvm.POCO;
using System.Linq.Expressions;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;

namespace DevExpress.DashboardWpf.Internal {
	public class CardItemViewModelXpf : KpiItemViewModelXpf {
		/// <summary>
		/// Border visibility follows the caption setting.
		/// </summary>
		public override bool ShowBorder { get { return ViewModel.ShowCaption; } }
		public override DashboardItemType ItemType { get { return DashboardItemType.Card; } }
		public virtual Visibility ShowCards { get; set; }
		public virtual Visibility ShowWarning { get; set; }
		public virtual string WarningMessage { get { return DashboardLocalizer.GetString(DashboardStringId.WarningMessageKpi); } }
		DevExpress.DashboardCommon.ViewModel.CardDashboardItemViewModel ViewModel { get { return (CardDashboardItemViewModel)ItemViewModel; } }
		protected override bool IsVisualInteractivitySupported { get { return true; } }
		public CardItemViewModelXpf(object parent, string itemName) : base(parent, itemName) {
			ShowCards = Visibility.Visible;
			ShowWarning = Visibility.Collapsed;
		}
		public override DashboardLayoutItem CreateLayoutItem() {
			return new CardDashboardLayoutItem();
		}
		/// <summary>
		/// Null data gives an empty list with the cards shown. If there is at least one element and
		/// any card has a null Layout, the local showCards flag is set. That collapses the cards,
		/// shows the warning and returns an empty list. Otherwise the elements are returned with
		/// the cards visible.
		/// </summary>
		protected override IEnumerable GetDataSource(DashboardItemDataInfo dataInfo) {
			List<IKpiInteractivityElement> result = new List<IKpiInteractivityElement>();
			if(dataInfo != null) {
				var data = dataInfo.MDData;
				var viewerDataController = new CardViewerDataController(data, ViewModel, IsDrillUpButtonVisible, false);
				var rootRoint = data.GetAxis(TargetAxis[0]).RootPoint;
				// The callback passed here does nothing.
				var axisPointCardLayoutData = viewerDataController.GetAxisPointCardLayoutData(_ => { });
				var axisPoints = axisPointCardLayoutData.Item1;
				var cardLayoutData = axisPointCardLayoutData.Item2;
				for(int i = 0; i < axisPoints.Count; i++)
					result.Add(ViewModelSource.Create(() => new CardLayoutDataXpf(this, cardLayoutData[i], axisPoints[i])));
			}
			var showCards = result.Count > 0 && 
				ViewModel.Cards.Any(card => card.Layout == null);
			ShowCards = showCards ? Visibility.Collapsed : Visibility.Visible;
			ShowWarning = showCards ? Visibility.Visible : Visibility.Collapsed;
			return showCards ? new List<IKpiInteractivityElement>() : result;
		}
		public override IList<string> GetPdfProperties() {
			return PdfPropertiesContainer.ExportToPdfCardsOptions;
		}
		public override DataPointInfo GetDataPointInfo(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			var result = new DataPointInfo();
			var layoutData = ((CardLayoutDataXpf)sender);
			var point = layoutData.AxisPoint;
			// The dimension path is stored under the "Default" key, and only when the element has
			// an axis point.
			if(point != null)
				result.DimensionValues.Add("Default", GetDataPointPath(point));
			// Each card whose ID equals the element's MeasureID goes into Deltas if it is a delta
			// card, and into Measures otherwise.
			foreach(KpiElementViewModel card in ViewModel.Cards) {
				var id = card.ID;
				if(id == layoutData.Data.MeasureID) {
					if(card.DataItemType == DevExpress.DashboardCommon.ViewModel.KpiElementDataItemType.Delta)
						result.Deltas.Add(id);
					else
						result.Measures.Add(id);
				}
			}
			return result;
		}
	}
}
