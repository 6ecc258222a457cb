// Stand-in for the outside WPF tree map (DevExpress.Xpf.TreeMap): the control, its items and groups, and colorizers that pick an
// item's colour.
using System;
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;

namespace DevExpress.Xpf.TreeMap {
    public abstract class TreeMapDependencyObject : Freezable {
        protected abstract TreeMapDependencyObject CreateObject();
        protected override Freezable CreateInstanceCore() { return CreateObject(); }
    }
    public partial class TreeMapItem {
        public string Label { get; set; }
        public double Value { get; set; }
        public object Tag { get; set; }
        public TreeMapItem Parent { get; set; }
    }
    /// <summary>The group an item is coloured within: its index among the group's items and the group size.</summary>
    public class TreeMapItemGroupInfo {
        public TreeMapItemGroupInfo(int itemIndex, int itemCount, double minValue, double maxValue) { ItemIndex = itemIndex; ItemCount = itemCount; MinValue = minValue; MaxValue = maxValue; }
        public int ItemIndex { get; private set; }
        public int ItemCount { get; private set; }
        public double MinValue { get; private set; }
        public double MaxValue { get; private set; }
    }
    public abstract class TreeMapColorizerBase : TreeMapDependencyObject {
        public abstract Color? GetItemColor(TreeMapItem item, TreeMapItemGroupInfo group);
    }
    public partial class TreeMapControl : Control {
        public static readonly DependencyProperty ColorizerProperty = DependencyProperty.Register("Colorizer", typeof(TreeMapColorizerBase), typeof(TreeMapControl), new PropertyMetadata(null));
        readonly ObservableCollection<TreeMapItem> items = new ObservableCollection<TreeMapItem>();
        public TreeMapColorizerBase Colorizer { get { return (TreeMapColorizerBase)GetValue(ColorizerProperty); } set { SetValue(ColorizerProperty, value); } }
        public ObservableCollection<TreeMapItem> Items { get { return items; } }
    }
}
