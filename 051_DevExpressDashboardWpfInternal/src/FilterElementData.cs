/*
 * Wraps one axis point as a selectable filter entry, supplying its display caption and the
 * axis-point tuples it stands for when selected.
 */
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Localization;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewerData;
using System.ComponentModel;
using DevExpress.Mvvm.Native;

namespace DevExpress.DashboardWpf.Internal {
	public class FilterElementData : INotifyPropertyChanged {
		readonly AxisPoint axisPoint;
		public virtual string Caption {
			get {
				// A point with no parent is the axis root, and it is shown with the localized
				// all-values text instead of its own display text.
				return !IsRootElement ? FilterElementDisplayTextPropertyDescriptor.GetDisplayText(axisPoint) :
					 DashboardLocalizer.GetString(DashboardStringId.FilterAllValue);
			}
		}
		internal object UniqueValue { get { return axisPoint.UniqueValue; } }
		internal AxisPoint AxisPoint { get { return axisPoint; } }
		private bool IsRootElement { get { return axisPoint.Parent == null; } }

		public virtual int ParentID { get { return 0; } }
		public virtual int ID { get { return 0; } }
		public virtual bool? IsChecked { get { return false; } set { } }
		public FilterElementData(AxisPoint axisPoint) {
			this.axisPoint = axisPoint;
		}
		/// <summary>
		/// A regular point selects only itself. The root selects every point that GetAxisPoints
		/// returns, so choosing the all-values entry equals choosing each value.
		/// </summary>
		public virtual IList<AxisPointTuple> GetSelection() {
			if(!IsRootElement)
				return new List<AxisPointTuple> { new AxisPointTuple(axisPoint) };
			return axisPoint.GetAxisPoints().Select(p => new AxisPointTuple(p)).ToList();
		}
		public event PropertyChangedEventHandler PropertyChanged;
		protected void RaisePropertyChanged(string propertyName) {
			PropertyChanged.Do(x => x(this, new PropertyChangedEventArgs(propertyName)));
		}
	}
}
