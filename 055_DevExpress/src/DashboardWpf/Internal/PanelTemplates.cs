/*
 * ParametersControl only switches to its own default style key. ParametersTemplateSelector passes
 * template choice for property grid rows to the grid's parameters view model. PiePointPresenter
 * coerces its DataContext from series point presentation data to the pie point item stored in the
 * point's Tag.
 */
using DevExpress.Mvvm.UI.Native;
using DevExpress.Xpf.PropertyGrid;
using DevExpress.Xpf.Charts;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.DashboardWpf.Internal {
    public class ParametersControl : ContentControl {
        static ParametersControl() {
            DependencyPropertyRegistrator<ParametersControl>.New().OverrideDefaultStyleKey();
        }
        public ParametersControl() {
        }
    }

    public class ParametersTemplateSelector : DataTemplateSelector {
        public DataTemplate ListTemplate { get; set; }
        public DataTemplate BooleanTemplate { get; set; }
        public DataTemplate SimpleTemplate { get; set; }
        public DataTemplate GuidTemplate { get; set; }
        public DataTemplate IntegerTemplate { get; set; }
        public DataTemplate FloatingTemplate { get; set; }
        public DataTemplate DateTimeTemplate { get; set; }
        public override DataTemplate SelectTemplate(object item, DependencyObject container) {
			var data = item as RowData;
			// Only rows that have a parent are delegated; any other item gets SimpleTemplate.
			if (data != null && data.Parent != null) {
				// The casts require the container to be a CellEditor whose PropertyGrid has an
				// IParametersViewModel as DataContext. The parent row's value and this selector
				// are passed so the view model can choose among the template properties above.
				return ((IParametersViewModel)((FrameworkElement)((CellEditor)container).PropertyGrid).DataContext).SelectTemplate(this, (data.Parent as DevExpress.Xpf.Editors.EditableDataObject).Value);
			}
			return SimpleTemplate;
		}
    }

    public class PiePointPresenter : Control {
        static PiePointPresenter() {
            DependencyPropertyRegistrator<PiePointPresenter>.New()
                .OverrideDefaultStyleKey()
                .OverrideMetadata(DataContextProperty, null, (d, value) => d.CoerceDataContext(value));
        }

        /// <summary>
        /// For example, presentation data whose SeriesPoint.Tag is an IPiePointItem stores itself
        /// in the item's Presentation, and the item becomes the DataContext. Any other value passes
        /// through unchanged, including data with a null point or a Tag that is not a pie item.
        /// </summary>
        object CoerceDataContext(object value) {
            if(value is SeriesPointPresentationData) {
                var point = ((SeriesPointPresentationData)value).SeriesPoint;
                if(point != null) {
                    var item = point.Tag as IPiePointItem;
                    if(item != null) {
                        item.Presentation = (SeriesPointPresentationData)value;
                        return item;
                    }
                }
            }
            return value;
        }
    }
}
