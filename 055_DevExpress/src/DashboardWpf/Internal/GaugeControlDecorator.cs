/*
 * Decorator that shrinks the size offered to its child by a fixed amount chosen from the gauge
 * view type, after replacing unbounded constraints with a 250 by 250 default.
 */
using System;
using System.Windows;
using DevExpress.Mvvm.UI.Native;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Map;
using DevExpress.Xpf.Charts;
using System.Windows.Controls;

namespace DevExpress.DashboardWpf.Internal {
	public class GaugeControlDecorator : Decorator {
		readonly Size DefaultSize = new Size(250, 250);
		public static readonly DependencyProperty ViewTypeProperty;

		/// <summary>
		/// ViewType defaults to a full circular gauge and is registered to affect measure, so
		/// changing it re-runs MeasureOverride.
		/// </summary>
		static GaugeControlDecorator() {
			DependencyPropertyRegistrator<GaugeControlDecorator>.New()
				.Register(d => d.ViewType, out ViewTypeProperty, GaugeViewType.CircularFull, FrameworkPropertyMetadataOptions.AffectsMeasure);
		}

		public GaugeViewType ViewType {
			get { return (GaugeViewType)GetValue(ViewTypeProperty); }
			set { SetValue(ViewTypeProperty, value); }
		}

		protected override Size ArrangeOverride(Size arrangeSize) {
			return base.ArrangeOverride(arrangeSize);
		}

		protected override Size MeasureOverride(Size constraint) {
			// If either dimension is unbounded, both are replaced, so a finite width is discarded
			// too; for example 400 by infinity with CircularHalf becomes 250 by 250, then 250 by
			// 129.
			if(double.IsInfinity(constraint.Width) || double.IsInfinity(constraint.Height)) {
				constraint = DefaultSize;
			}
			int subHeight = 0;
			int subWidth = 0;
			switch(ViewType) {
				case GaugeViewType.CircularHalf: subHeight = 121; break;
				case GaugeViewType.CircularThreeFourth: subHeight = 15; break;
				case GaugeViewType.LinearHorizontal: subHeight = 150; break;
				case GaugeViewType.LinearVertical: subWidth = 120; break;
			}
			// For circular-full and any other view type not listed, nothing is subtracted. A
			// constraint smaller than the subtracted amount is reduced to zero in that dimension.
			constraint = new Size(Math.Max(0, constraint.Width - subWidth), Math.Max(0, constraint.Height - subHeight));
			return base.MeasureOverride(constraint);
		}
	}
}
