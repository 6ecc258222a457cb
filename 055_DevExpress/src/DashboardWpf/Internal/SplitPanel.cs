/*
 * Lays out its children one after another in a single row or column. Each child gets its own
 * desired length along the orientation axis, with ChildSpacing between neighbours. Measuring gives
 * children unlimited room along that axis and the available room across it. It then reports the
 * summed lengths plus the gaps and the largest cross size, never less than the base panel's
 * result.
 */
using System;
using System.Linq;
using System.Linq.Expressions;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Mvvm.UI.Native;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;

namespace DevExpress.DashboardWpf.Internal {
	public class SplitPanel : PanelBase {
		public const double DefaultChildSpacing = 5.0;
		public static readonly DependencyProperty ChildSpacingProperty;
		public static readonly DependencyProperty OrientationProperty;

		static SplitPanel() {
			DependencyPropertyRegistrator<SplitPanel>.New()
				.Register<double>(d => d.ChildSpacing, out ChildSpacingProperty, DefaultChildSpacing, (d, e) => d.OnChildSpacingChanged())
				.Register(d => d.Orientation, out OrientationProperty, Orientation.Horizontal, (d, e) => d.OnOrientationChanged());
		}
		public double ChildSpacing {
			get { return (double)GetValue(ChildSpacingProperty); }
			set { SetValue(ChildSpacingProperty, value); }
		}
		public Orientation Orientation {
			get { return (Orientation)GetValue(OrientationProperty); }
			set { SetValue(OrientationProperty, value); }
		}
		/// <summary>
		/// Each child keeps the full cross-axis extent of bounds, and the offset then advances by
		/// the child's length plus the spacing. Horizontal widths 30 and 50 with spacing 5 are
		/// placed at bounds.X and bounds.X + 35.
		/// </summary>
		protected override Size OnArrange(Rect bounds) {
			Rect resultBounds = bounds;
			foreach(FrameworkElement i in GetLogicalChildren(true)) {
				if(Orientation == Orientation.Horizontal)
					resultBounds.Width = i.DesiredSize.Width;
				else
					resultBounds.Height = i.DesiredSize.Height;
				i.Arrange(resultBounds);
				if(Orientation == Orientation.Horizontal)
					resultBounds.X = resultBounds.Right + ChildSpacing;
				else
					resultBounds.Y = resultBounds.Bottom + ChildSpacing;
			}
			return base.OnArrange(bounds);
		}
		protected virtual void OnChildSpacingChanged() {
			Changed();
		}
		protected override Size OnMeasure(Size availableSize) {
			Size result = base.OnMeasure(availableSize);
			if(Orientation == Orientation.Horizontal)
				availableSize.Width = double.PositiveInfinity;
			else
				availableSize.Height = double.PositiveInfinity;
			Size maxSize = SizeHelper.Zero;
			Size totalSize = SizeHelper.Zero;
			foreach(FrameworkElement i in GetLogicalChildren(false)) {
				i.Measure(availableSize);
				totalSize.Width += i.DesiredSize.Width;
				totalSize.Height += i.DesiredSize.Height;
				SizeHelper.UpdateMaxSize(ref maxSize, i.DesiredSize);
			}
			int childrenCount = GetLogicalChildren(true).Count;
			if(Orientation == Orientation.Horizontal) {
				// There is one gap fewer than there are children, so widths 30 and 50 with spacing
				// 5 report 85.
				result.Width = Math.Max(result.Width, totalSize.Width + (childrenCount - 1) * ChildSpacing);
				result.Height = Math.Max(result.Height, maxSize.Height);
			}
			else {
				result.Width = Math.Max(result.Width, maxSize.Width);
				result.Height = Math.Max(result.Height, totalSize.Height + (childrenCount - 1) * ChildSpacing);
			}
			return result;
		}
		protected virtual void OnOrientationChanged() {
			Changed();
		}
	}
}
