/*
 * Picks the template for a grid format condition. Bar conditions get BarTemplate and the others
 * get SimpleTemplate. Items that are not condition info fall back to the base selector.
 */
using System.Windows;
using System.Windows.Controls;
namespace DevExpress.DashboardWpf.Internal {
	public class PivotFormatConditionGeneratorTemplateSelector : DataTemplateSelector {
		public DataTemplate SimpleTemplate { get; set; }
		public DataTemplate BarTemplate { get; set; }
		public override DataTemplate SelectTemplate(object item, DependencyObject container) {
			var info = item as IGridFormatConditionInfo;
			if (info == null)
				return base.SelectTemplate(item, container);
			if (info.IsBar)
				return BarTemplate;
			return SimpleTemplate;
		}
	}
}
