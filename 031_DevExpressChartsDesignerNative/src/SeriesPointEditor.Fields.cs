// What markup compilation would generate from SeriesPointEditor.xaml (not available here): the named elements and InitializeComponent,
// which builds the same tree: a 2x2 grid with the series and point lists on top and the OK button below, and joins their handlers.
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Editors;

namespace DevExpress.Charts.Designer.Native {
    public partial class SeriesPointEditor {
        internal ListBoxEdit lbSeries;
        internal ListBoxEdit lbPoints;
        internal SimpleButton btnOk;
        bool contentLoaded;
        public void InitializeComponent() {
            if(contentLoaded) return;
            contentLoaded = true;
            Grid grid = new Grid { Margin = new Thickness(8) };
            grid.RowDefinitions.Add(new RowDefinition { Height = new GridLength(1, GridUnitType.Star) });
            grid.RowDefinitions.Add(new RowDefinition { Height = GridLength.Auto });
            grid.ColumnDefinitions.Add(new ColumnDefinition());
            grid.ColumnDefinitions.Add(new ColumnDefinition());
            lbSeries = new ListBoxEdit { Name = "lbSeries", Margin = new Thickness(0, 0, 4, 0) };
            Grid.SetRow(lbSeries, 0);
            Grid.SetColumn(lbSeries, 0);
            lbSeries.SelectedIndexChanged += lbPlaceholders_SelectedIndexChanged;
            lbPoints = new ListBoxEdit { Name = "lbPoints", Margin = new Thickness(4, 0, 0, 0) };
            Grid.SetRow(lbPoints, 0);
            Grid.SetColumn(lbPoints, 1);
            btnOk = new SimpleButton { Name = "btnOk", Margin = new Thickness(0, 8, 0, 0), MinWidth = 75, HorizontalAlignment = HorizontalAlignment.Right, Content = "OK" };
            Grid.SetRow(btnOk, 1);
            Grid.SetColumn(btnOk, 1);
            btnOk.Click += btnOk_Click;
            grid.Children.Add(lbSeries);
            grid.Children.Add(lbPoints);
            grid.Children.Add(btnOk);
            Content = grid;
        }
    }
}
