/*
 * Works out how wide a sparkline column's start and end values need to be and stores those widths
 * as attached properties on that column. This happens on load and again on the next items-source
 * change of the grid. For each value, it briefly adds a helper column, best-fits it and reads the
 * width that GridBestFitDecorator records during the fit. The start width uses the MinValue
 * sub-field with StartValueTemplate, and the end width uses MaxValue with EndValueTemplate.
 */
using System;
using System.Windows;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Grid;

namespace DevExpress.DashboardWpf.Internal {
	public class GridSparklineEditBehavior : Behavior<GridColumn> {
		#region Dependency Properties

		public static readonly DependencyProperty StartElementWidthProperty =
			DependencyProperty.RegisterAttached("StartElementWidth", typeof(double), typeof(GridSparklineEditBehavior),
				new PropertyMetadata(0.0));
		public static readonly DependencyProperty EndElementWidthProperty =
			DependencyProperty.RegisterAttached("EndElementWidth", typeof(double), typeof(GridSparklineEditBehavior),
				new PropertyMetadata(0.0));

		public static double GetStartElementWidth(DependencyObject obj) {
			return (double)obj.GetValue(StartElementWidthProperty);
		}
		public static void SetStartElementWidth(DependencyObject obj, double value) {
			obj.SetValue(StartElementWidthProperty, value);
		}
		public static double GetEndElementWidth(DependencyObject obj) {
			return (double)obj.GetValue(EndElementWidthProperty);
		}
		public static void SetEndElementWidth(DependencyObject obj, double value) {
			obj.SetValue(EndElementWidthProperty, value);
		}

		public static readonly DependencyProperty StartValueTemplateProperty = DependencyProperty.Register("StartValueTemplate", typeof(DataTemplate), typeof(GridSparklineEditBehavior));

		public DataTemplate StartValueTemplate {
			get { return (DataTemplate)GetValue(StartValueTemplateProperty); }
			set { SetValue(StartValueTemplateProperty, value); }
		}

		public static readonly DependencyProperty EndValueTemplateProperty = DependencyProperty.Register("EndValueTemplate", typeof(DataTemplate), typeof(GridSparklineEditBehavior));

		public DataTemplate EndValueTemplate {
			get { return (DataTemplate)GetValue(EndValueTemplateProperty); }
			set { SetValue(EndValueTemplateProperty, value); }
		}

		#endregion // Dependency Properties

		protected override void OnAttached() {
			base.OnAttached();
			AssociatedObject.Loaded += AssociatedObjectLoaded;
		}
		protected override void OnDetaching() {
			AssociatedObject.Loaded -= AssociatedObjectLoaded;
			base.OnDetaching();
		}

		void AssociatedObjectLoaded(object sender, EventArgs e) {
			AssociatedObject.View.DataControl.ItemsSourceChanged += OnDataControlItemsSourceChanged;
			SetElementWidths();
		}

		void OnDataControlItemsSourceChanged(object sender, ItemsSourceChangedEventArgs e) {
			// The handler removes itself first, so it recalculates only for the first items-source
			// change after a load.
			AssociatedObject.View.DataControl.ItemsSourceChanged -= OnDataControlItemsSourceChanged;
			SetElementWidths();
		}

		void SetElementWidths() {
			SetStartElementWidth(AssociatedObject, GetDesiredWidth("MinValue", StartValueTemplate));
			SetEndElementWidth(AssociatedObject, GetDesiredWidth("MaxValue", EndValueTemplate));
		}

		double GetDesiredWidth(string fieldName, DataTemplate template) {
			// The column must belong to a TableView over a GridControl, or these casts throw.
			TableView view = (TableView)AssociatedObject.View;
			GridControl grid = (GridControl)view.DataControl;

			// The helper binds to a nested field, so FieldName "Sales" gives "Sales.MinValue". It
			// shares the sparkline column's data context, so the template binds to the same view
			// model.
			GridColumn column = new GridColumn() {
				FieldName = AssociatedObject.FieldName + "." + fieldName,
				CellTemplate = template,
				DataContext = AssociatedObject.DataContext
			};
			grid.Columns.Add(column);
			// Reset after adding and before the best fit, because the decorator keeps only a
			// maximum. The value lives on the column object, so it can still be read after the
			// column is removed.
			GridBestFitDecorator.SetMaxDesiredWidth(column, 0.0);
			view.BestFitColumn(column);
			grid.Columns.Remove(column);
			return GridBestFitDecorator.GetMaxDesiredWidth(column);
		}
	}
}
