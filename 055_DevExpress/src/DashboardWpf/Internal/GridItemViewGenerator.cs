/*
 * Gives a GridControl its view from GridViewTemplate when the grid finishes initializing, unless a
 * view is already set. Whenever the Columns collection changes, it asks the grid's view model to
 * best-fit the columns. Both handlers are attached in OnAttached and removed in OnDetaching.
 */
using System;
using System.Collections.Specialized;
using System.Windows;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Core;
using DevExpress.DashboardWpf.Designer;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Grid;
using DevExpress.Mvvm.UI.Native;

namespace DevExpress.DashboardWpf.Internal {
	public class GridItemViewGenerator : Behavior<GridControl> {
		public static readonly DependencyProperty GridViewTemplateProperty = DependencyPropertyRegistrator<GridItemViewGenerator>.New()
			.Register(x => x.GridViewTemplate, out GridViewTemplateProperty, defaultValue: default(DataTemplate));

		/// <summary>
		/// Guards the column-change handler so that a column change raised while a best fit is
		/// already running does not start another one.
		/// </summary>
		Locker BestFitLocker { get; set; }

		public GridItemViewGenerator() {
			BestFitLocker = new Locker();
		}

		public DataTemplate GridViewTemplate {
			get { return (DataTemplate)GetValue(GridViewTemplateProperty); }
			set { SetValue(GridViewTemplateProperty, value); }
		}

		protected override void OnAttached() {
			base.OnAttached();
			AssociatedObject.Initialized += AssociatedObject_Initialized;
			AssociatedObject.Columns.CollectionChanged += Columns_CollectionChanged;
		}
		void Columns_CollectionChanged(object sender, NotifyCollectionChangedEventArgs e) {
			BestFitLocker.DoLockedActionIfNotLocked(() => {
				var viewModel = AssociatedObject.DataContext as IGridItemViewModel;
				// A DataContext that is null or not an IGridItemViewModel makes column changes do
				// nothing.
				if (viewModel == null)
					return;
				viewModel.BestFit(AssociatedObject);
			});
		}
		protected override void OnDetaching() {
			AssociatedObject.Initialized -= AssociatedObject_Initialized;
			AssociatedObject.Columns.CollectionChanged -= Columns_CollectionChanged;
			base.OnDetaching();
		}
		void AssociatedObject_Initialized(object sender, EventArgs e) {
			// The template is loaded only when the grid has no view of its own.
			AssociatedObject.SetCurrentValueIfNotSet(GridControl.ViewProperty, () => TemplateHelper.LoadFromTemplate<DataViewBase>(GridViewTemplate));
		}
	}
}
