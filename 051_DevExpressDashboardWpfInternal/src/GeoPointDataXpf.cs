/*
 * Wraps one geo point of a map dashboard item for WPF binding. The constructor builds a
 * GeoPointData from the item view model, data source and point index, and the coordinate, tooltip,
 * text and value properties read straight through to it. Hovered and Selected are the two inputs
 * that can change here, and each change goes through UpdateAppearance, which recomputes
 * Highlighted and PointSize from both flags.
 */
using System.Collections.Generic;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.Mvvm;
using System.Windows.Media;
namespace DevExpress.DashboardWpf.Internal {
	public class GeoPointDataXpf : ViewModelBase {
		readonly GeoPointData point;
		public virtual int ClusteredCount { get { return point.ClusteredCount; } }
		public virtual object Latitude { get { return point.Latitude; } }
		public virtual object LatitudeSelection { get { return point.LatitudeSelection; } }
		public virtual object Longitude { get { return point.Longitude; } }
		public virtual object LongitudeSelection { get { return point.LongitudeSelection; } }
		public virtual IList<string> MainTooltip { get { return point.MainTooltip; } }
		public virtual IList<string> TooltipDimensions { get { return point.TooltipDimensions; } }
		public virtual IList<object> TooltipMeasures { get { return point.TooltipMeasures; } }
		public virtual string DisplayText { get { return point.DisplayText; } }
		public virtual object Value { get { return point.Value; } }
		public virtual SolidColorBrush DisplayTextForeground { get; set; }
		bool hovered;
		public bool Hovered {
			get { return hovered; }
			set {
				// The equality check skips UpdateAppearance when the value does not change.
				if(hovered != value) {
					hovered = value;
					UpdateAppearance();
				}
			}
		}
		bool selected;
		public bool Selected {
			get { return selected; }
			set {
				if(selected != value) {
					selected = value;
					UpdateAppearance();
				}
			}
		}
		public virtual bool Highlighted { get; set; }
		public virtual int PointSize { get; set; }
		public GeoPointDataXpf(DashboardCommon.ViewModel.GeoPointMapDashboardItemViewModel viewModel, GeoPointMapMultiDimensionalDataSource data, int index) {
			point = new GeoPointData(viewModel, data, index);
			DisplayTextForeground = new SolidColorBrush(Colors.Black);
			PointSize = 12;
			UpdateAppearance();
		}
		void UpdateAppearance() {
			// Highlighted is true if either flag is set, but size depends on Selected alone: a
			// point that is hovered but not selected is highlighted and stays at 12, while a
			// selected point grows to 16.
			Highlighted = Selected || Hovered;
			PointSize = Selected ? 16 : 12;
		}
	}
}
