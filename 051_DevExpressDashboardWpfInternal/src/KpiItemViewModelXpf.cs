/*
 * Shared base for KPI-style items such as cards. Each displayed element wraps an axis point,
 * passes its mouse events to the owning KpiItemViewModelXpf, and carries highlight and selection
 * flags. The owner loads data, rebuilds ItemsSource through the subclass's GetDataSource, and
 * tracks the highlighted elements. It turns mouse-up and double click into click and double-click
 * processing on the element's axis point, and marks elements selected when the selection changes.
 * A flag ties a double click to the mouse-up that follows it.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardWpf;
using DevExpress.Mvvm.UI.Interactivity;
using System.Windows.Input;

namespace DevExpress.DashboardWpf.Internal {
	public interface IKpiInteractivityElement {
		AxisPoint AxisPoint { get; }
		bool IsHighlighted { get; set; }
		bool IsSelected { get; set; }
	}
	public abstract class KpiInteractivityElementBase : DevExpress.Mvvm.BindableBase, IKpiInteractivityElement {
		protected KpiInteractivityElementBase(KpiItemViewModelXpf owner, AxisPoint axisPoint) {
			Owner = owner;
			AxisPoint = axisPoint;
		}
		public KpiItemViewModelXpf Owner { get; private set; }
		public AxisPoint AxisPoint { get; private set; }
		public virtual bool IsHighlighted { get; set; }
		public virtual bool IsSelected { get; set; }
		public void MouseDoubleClick(EventToCommandEventArgs args) {
			Owner.OnMouseDoubleClick(this, args);
		}
		public void MouseDown(EventToCommandEventArgs args) {
			Owner.OnMouseDown(this, args);
		}
		public void MouseLeave(EventToCommandEventArgs args) {
			Owner.OnMouseLeave(this, args);
		}
		public void MouseMove(EventToCommandEventArgs args) {
			Owner.OnMouseMove(this, args);
		}
		public void MouseUp(EventToCommandEventArgs args) {
			Owner.OnMouseUp(this, args);
		}
	}
	/// <summary>
	/// Wraps one card's layout data with the axis point it was built for. CardItemViewModelXpf
	/// reads Data.MeasureID from it to tell which card was hit.
	/// </summary>
	public class CardLayoutDataXpf : KpiInteractivityElementBase, ICardLayoutData {
		readonly DevExpress.DashboardCommon.Viewer.CardLayoutData data;
		public CardLayoutDataXpf(CardItemViewModelXpf viewModel, DevExpress.DashboardCommon.Viewer.CardLayoutData data, AxisPoint axisPoint)
			: base(viewModel, axisPoint) {
			this.data = data;
		}
		public DevExpress.DashboardCommon.Viewer.CardLayoutData Data { get { return data; } }
		void ICardLayoutData.OnAttached(CardLayoutBehavior behavior) {
			// Creates a CardLayoutBuilder for the attaching behavior and keeps no reference to it
			// here.
			new CardLayoutBuilder(behavior);
		}
	}
	public abstract class KpiItemViewModelXpf : BaseDashboardItemViewModelXpf, IKpiItemViewModel {
		public virtual DashboardItemDataInfo DataInfo { get; set; }
		public virtual IEnumerable ItemsSource { get; set; }
		protected ContentArrangementMode ArrangementMode { get { return ItemViewModel.ContentDescription.ArrangementMode; } }
		protected int LineCount { get { return ItemViewModel.ContentDescription.LineCount; } }
		/// <summary>
		/// Holds the elements now flagged as highlighted, so each mouse move or leave can clear
		/// them before new ones are set.
		/// </summary>
		readonly List<IKpiInteractivityElement> highlighted = new List<IKpiInteractivityElement>();
		/// <summary>
		/// Set after a double click acts on a point. It blocks the following mouse-up from also
		/// filtering on that point; that mouse-up or the next data load clears it.
		/// </summary>
		bool suppressInteractivity;
		protected KpiItemViewModelXpf(object parent, string itemName)
			: base(parent, itemName) {
			// CreateCardContentArranger is virtual, so an override runs here before the derived
			// constructor body.
			Arranger = CreateCardContentArranger();
		}
		void IKpiItemViewModel.Update(System.Drawing.Size size, int itemsCount) {
			Arranger.Update(size, itemsCount, ArrangementMode, LineCount, ShowCaption);
		}
		public abstract DataPointInfo GetDataPointInfo(IKpiInteractivityElement sender, EventToCommandEventArgs args);
		protected abstract IEnumerable GetDataSource(DashboardItemDataInfo dataInfo);
		ICardContentArranger IKpiItemViewModel.Arranger { get { return Arranger; } }
		public CardContentArrangerXpf Arranger { get; protected set; }
		public void OnMouseDoubleClick(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			// Processing runs and suppressInteractivity is set only for a button accepted by
			// CheckMouseButtonEventArgs with a non-null axis tuple. The double-click event itself
			// is raised in every case.
			if(CheckMouseButtonEventArgs(((MouseButtonEventArgs)args.EventArgs))) {
				var axisPoints = GetAxisPointTuple(sender, args);
				if(axisPoints != null) {
					ProcessMouseDoubleClick(args.Cast<MouseButtonEventArgs>(), axisPoints);
					suppressInteractivity = true;
				}
			}
			RaiseMouseDoubleClick(() => GetDataPointInfo(sender, args));
		}
		public void OnMouseLeave(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			highlighted.ForEach(x => { x.IsHighlighted = false; });
			highlighted.Clear();
		}
		public void OnMouseMove(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			// All previous highlights are cleared first. With the default override, at most one
			// element, the one under the pointer, stays highlighted.
			highlighted.ForEach(x => { x.IsHighlighted = false; });
			highlighted.Clear();
			if(IsHighlightEnabled)
				OnMouseMoveOverride(sender, args);
			RaiseMouseMove(() => GetDataPointInfo(sender, args));
		}
		public void OnMouseUp(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			// The flag is reset on every mouse-up, whether or not it blocked processing, so it
			// swallows at most one click.
			if(!suppressInteractivity && CheckMouseButtonEventArgs(((MouseButtonEventArgs)args.EventArgs))) {
				var axisPoints = GetAxisPointTuple(sender, args);
				if(axisPoints != null)
					ProcessMouseClick(new List<AxisPointTuple>() { axisPoints });
			}
			suppressInteractivity = false;
			RaiseMouseUp(() => GetDataPointInfo(sender, args));
		}
		public void OnMouseDown(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			RaiseMouseDown(() => GetDataPointInfo(sender, args));
		}
		/// <summary>
		/// Returns the origin by default.
		/// </summary>
		protected virtual System.Windows.Point GetPosition(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			return new System.Windows.Point();
		}
		protected virtual AxisPointTuple GetAxisPointTuple(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			return new AxisPointTuple(sender.AxisPoint);
		}
		protected override DashboardItemDataInfo LoadDataCore(XpfItemState state) {
			return XpfDataService.GetDashboardItemData(state);
		}
		/// <summary>
		/// Rebuilds ItemsSource from the current DataInfo. Its name follows the DevExpress POCO
		/// convention for a DataInfo change callback, so setting DataInfo in OnDataLoaded refreshes
		/// the elements.
		/// </summary>
		protected void OnDataInfoChanged(DevExpress.DashboardCommon.Native.DashboardRestfulService.DashboardItemDataInfo oldValue) {
			ItemsSource = GetDataSource(DataInfo);
		}
		protected override void OnDataLoaded(DashboardItemDataInfo result) {
			DataInfo = result;
			suppressInteractivity = false;
		}
		protected virtual void OnMouseMoveOverride(IKpiInteractivityElement sender, EventToCommandEventArgs args) {
			SetHighlighted(sender, true);
		}
		protected void SetHighlighted(IKpiInteractivityElement sender, bool isHighlighted) {
			sender.IsHighlighted = isHighlighted;
			if(isHighlighted)
				highlighted.Add(sender);
			else
				highlighted.Remove(sender);
		}
		protected override void SetSelection(List<AxisPointTuple> values) {
			base.SetSelection(values);
			// Only the first axis point of each tuple is compared. Each element in ItemsSource is
			// then set or cleared, so ItemsSource must be non-null and hold
			// IKpiInteractivityElement items.
			var selectedPoints = values.Select(p => p.AxisPoints[0]).ToList();
			foreach(IKpiInteractivityElement item in ItemsSource)
				item.IsSelected = selectedPoints.Contains(item.AxisPoint);
		}
		protected virtual CardContentArrangerXpf CreateCardContentArranger() {
			return new CardContentArrangerXpf();
		}
	}
}
