/*
 * Typed style for PointsContainerPresenter, derived from ControlStyle. It exposes the ItemsSource
 * dependency property both as a typed IEnumerable and as a MarkupExtension source.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Collections;
	using System.ComponentModel;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup;
	
	public class PointsContainerPresenterStyle : ControlStyle {
		protected override Type GetTargetType() { return typeof(PointsContainerPresenter); }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(PointsContainerPresenter), "ItemsSource")]
		public IEnumerable ItemsSource {
			get { return GetValue<IEnumerable>(PointsContainerPresenter.ItemsSourceProperty, typeof(PointsContainerPresenter)); }
			set { SetValue(PointsContainerPresenter.ItemsSourceProperty, value); }
		}
		/// <summary>
		/// Uses the same ItemsSourceProperty key as ItemsSource, but is written as a
		/// MarkupExtension instead of an IEnumerable.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(PointsContainerPresenter), "ItemsSource")]
		public MarkupExtension ItemsSource_Source { get { return GetSource_(PointsContainerPresenter.ItemsSourceProperty); } set { SetSource(PointsContainerPresenter.ItemsSourceProperty, value); } }
	}
}
