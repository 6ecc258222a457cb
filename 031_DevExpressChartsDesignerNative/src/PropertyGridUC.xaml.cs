/*
 * Hosts the designer's property grid and controls which chart element properties it shows. The
 * base control hides the option group and palette rows by giving them empty row templates. It also
 * opens modal editors for text patterns and annotation series points, and writes the result back
 * to the selected row only when the dialog is accepted. The options variant restyles the grid and
 * shows only chosen range, title and palette properties with resource templates. It keeps rows
 * through a custom sort and forced expansion. Both build their definitions in
 * SetPropertiesFilters, which OnApplyTemplate calls once the template exists.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.PropertyGrid;
using ComboBoxEdit = DevExpress.Xpf.Editors.ComboBoxEdit;
namespace DevExpress.Charts.Designer.Native {
    public partial class PropertyGridUC : UserControl {
        /// <summary>
        /// Supplies the selected element that the editor dialogs inspect, so it must be set before
        /// either editor button is used.
        /// </summary>
        public static readonly DependencyProperty ChartModelProperty = DependencyProperty.Register("ChartModel", typeof(WpfChartModel), typeof(PropertyGridUC), new PropertyMetadata(null));
        public static readonly DependencyProperty ThemeProperty = DependencyProperty.Register("Theme", typeof(Theme), typeof(PropertyGridUC), new PropertyMetadata(null));
        public WpfChartModel ChartModel {
            get { return (WpfChartModel)GetValue(ChartModelProperty); }
            set { SetValue(ChartModelProperty, value); }
        }
        public Theme Theme {
            get { return (Theme)GetValue(ThemeProperty); }
            set { SetValue(ThemeProperty, value); }
        }
        public PropertyGridUC() {
            InitializeComponent();
        }
        public override void OnApplyTemplate() {
            base.OnApplyTemplate();
            // Runs after the base template is applied; the virtual call lets the options grid
            // replace the base filters.
            SetPropertiesFilters();
        }
        void PatternEditorButtonClick(object sender, RoutedEventArgs e) {
            WpfChartModel model = ChartModel;
            Theme theme = Theme;
            // The placeholders offered depend on the selected element and on the path of the row
            // being edited.
            PatternEditor editor = new PatternEditor(theme, (string)propertyGrid.SelectedPropertyValue,
                PatternEditorUtils.GetAvailablePlaceholders(model.SelectedModel.ChartElement, propertyGrid.SelectedPropertyPath),
                PatternEditorUtils.CreatePatternValuesSource(model.SelectedModel.ChartElement));
            // Owned by the window hosting this control, so the modal dialog belongs to that
            // window.
            editor.Owner = DXWindowsHelper.GetWindow(this);
            editor.ShowDialog();
            // DialogResult is null or false when the dialog closes without being accepted, and the
            // row then keeps its value.
            if (editor.DialogResult != null && editor.DialogResult.Value) {
                propertyGrid.SetRowValueByRowPath(propertyGrid.SelectedPropertyPath, editor.Pattern);
            }
        }
        void AnnotationSeriesPointEditorButtonClick(object sender, RoutedEventArgs e) {
            WpfChartModel model = ChartModel;
            Theme theme = Theme;
            // The selected model is passed as an annotation model; if it is not one, the editor
            // receives null.
            var editor = new SeriesPointEditor(theme, model.DiagramModel.SeriesCollectionModel, model.SelectedModel as WpfChartAnnotationModel);
            editor.ShowDialog();
            if (editor.DialogResult != null && editor.DialogResult.Value) {
                propertyGrid.SetRowValueByRowPath(propertyGrid.SelectedPropertyPath, editor.SeriesPointModel);
            }
        }
        protected virtual void SetPropertiesFilters() {
            // An empty ControlTemplate has no visual tree, so rows for these paths render nothing.
            var shownPropertiesList = new List<string> {  "OptionsWholeRange", "OptionsVisualRange", "OptionsTitle", "Palette" };
            foreach (string pathToShow in shownPropertiesList)
                propertyGrid.PropertyDefinitions.Add(new PropertyDefinition {
                    Path = pathToShow,
                    RowTemplate = new ControlTemplate()
                });
        }
    }
    public class OptionsPropertyGridUC : PropertyGridUC {
        void SetPropertyDefinitions() {
            // This definition has no path, and the loop below gives it the general row template
            // along with the sub-property definitions.
            propertyGrid.PropertyDefinitions.Add(new PropertyDefinition());
            var shownSubPropertiesList = new List<string> { 
                "OptionsWholeRange.MinValue", "OptionsWholeRange.MaxValue", "OptionsVisualRange.MinValue", "OptionsVisualRange.MaxValue",
                "OptionsTitle.Content", "OptionsTitle.HorizontalAlignment", "OptionsTitle.Alignment" };
            foreach (string pathToShow in shownSubPropertiesList)
                propertyGrid.PropertyDefinitions.Add(new PropertyDefinition { Path = pathToShow });

            // Applied only to the definitions added so far, so those added after this loop keep
            // their own templates.
            var template = (ControlTemplate)Resources["generalRowTemplate"];
            foreach (var propertyDefinition in propertyGrid.PropertyDefinitions)
                propertyDefinition.RowTemplate = template;

            // These three definitions come from the control's resources and are added after the
            // template loop so it does not overwrite them.
            propertyGrid.PropertyDefinitions.Add((PropertyDefinitionBase)Resources["categoryTemplate"]);
            propertyGrid.PropertyDefinitions.Add((PropertyDefinitionBase)Resources["booleanPropertyTemplate"]);
            propertyGrid.PropertyDefinitions.Add((PropertyDefinitionBase)Resources["palettePropertyTemplate"]);
            var shownPropertiesList = new List<string> { "OptionsWholeRange", "OptionsVisualRange", "OptionsTitle" };
            template = (ControlTemplate)Resources["expandableRowTemplate"];
            foreach (string pathToShow in shownPropertiesList)
                propertyGrid.PropertyDefinitions.Add(new PropertyDefinition {
                    Path = pathToShow,
                    RowTemplate = template
                });
            // The title and its sub-properties get empty templates and so render no row.
            shownPropertiesList = new List<string> { "Title", "Title.Content", "Title.Visible" };
            foreach (string pathToShow in shownPropertiesList)
                propertyGrid.PropertyDefinitions.Add(new PropertyDefinition {
                    Path = pathToShow,
                    RowTemplate = new ControlTemplate()
                });
        }
        /// <summary>
        /// Builds the visible rows in source order. A top-level row whose own description is
        /// "PropertyForOptions" is kept. A top-level row with such a child is kept, and its
        /// remaining children are not scanned. A child row with such a grandchild is kept in place
        /// of its parent, so a child whose grandchild matches enters the list itself. Rows matching
        /// none of these are dropped.
        /// </summary>
        void PropertyGridSort(object sender, PropertyGridSortingEventArgs args) {
            var sortedThingy = new List<RowInfo>();
            string data;
            foreach (var row in args.SourceCollection) {
                data = (string)row.Description;
                if (data == "PropertyForOptions") sortedThingy.Add(row);
                foreach (var childrenRow in row.Children) {
                    data = (string)childrenRow.Description;
                    if (data == "PropertyForOptions") {
                        sortedThingy.Add(row);
                        break;
                    }
                    foreach (var childrenOfChildren in childrenRow.Children) {
                        data = (string)childrenOfChildren.Description;
                        if (data == "PropertyForOptions") {
                            sortedThingy.Add(childrenRow);
                            break;
                        }
                    }
                }
            }
            // Setting the result list and Handled gives the grid this order in place of its own.
            args.ResultCollection = sortedThingy;
            args.Handled = true;
        }
        void PropertyGridCustomExpand(object sender, CustomExpandEventArgs args) {
            // Every row is expanded, so the option groups always show their sub-properties.
            args.IsExpanded = true;
            args.Handled = true;
        }
        protected override void SetPropertiesFilters() {
            propertyGrid.ShowGridLines = false;
            propertyGrid.ShowSearchBox = false;
            propertyGrid.ShowToolPanel = false;
            propertyGrid.ShowMenuButtonInRows = false;
            propertyGrid.HighlightingMode = HeaderHighlightingMode.None;
            SetPropertyDefinitions();
            // Custom sort mode routes row ordering through PropertyGridSort, subscribed next.
            propertyGrid.SortMode = PropertyGridSortMode.Custom;
            propertyGrid.Sort += PropertyGridSort;
            propertyGrid.CustomExpand += PropertyGridCustomExpand;
            ScrollViewer.SetVerticalScrollBarVisibility(propertyGrid, ScrollBarVisibility.Auto);
            propertyGrid.BorderThickness = new Thickness(0);
            propertyGrid.Background = System.Windows.Media.Brushes.Transparent;
        }
    }
    public class ToolBarItemTemplateSelector : DataTemplateSelector {
        public DataTemplate ButtonItemTemplate { get; set; }
        public DataTemplate SplitButtonItemTemplate { get; set; }
        /// <summary>
        /// Button view models get the button template, any other bar item view model gets the split
        /// button template, and other items get null, which leaves the choice to WPF's default.
        /// </summary>
        public override DataTemplate SelectTemplate(object item, DependencyObject container) {
            if(item != null && item is BarItemViewModelBase) {
                if(item is BarButtonItemViewModel) {
                    return ButtonItemTemplate;
                }
                else return SplitButtonItemTemplate;
            }
            return null;
        }
    }
}
