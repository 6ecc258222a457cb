/*
 * Adds parent links and WPF-facing accessors to the common treemap node. The constructor that
 * takes children points each of them back at the new node, so a node reports IsRoot until a parent
 * built around it links it. The explicit IDashboardTreemapNode members expose label, value,
 * tooltip, color and children to the WPF layer.
 */
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Mvvm.Native;

namespace DevExpress.DashboardWpf.Internal
{
    public class DashboardTreemapNodeXpf : DashboardTreemapNode, IDashboardTreemapNode
    {
        public DashboardTreemapNodeXpf(string label, object value, string toolTip, AxisPoint axisPoint, IList<DashboardTreemapNode> _children, MeasureDescriptor measure) 
            : base(label, value, toolTip, axisPoint, _children, measure) {
            // Only children that are DashboardTreemapNodeXpf can get a Parent; for any other node
            // type the as-cast yields null.
            foreach (var node in Children)
            {
                var item = node as DashboardTreemapNodeXpf;
                item.Do(x => x.Parent = this);
            }
        }
        public DashboardTreemapNodeXpf(string label, object value, string toolTip, AxisPoint axisPoint, object colorARGB, MeasureDescriptor measure)
            : base(label, value, toolTip, axisPoint, colorARGB, measure)
        {
        }
        public bool IsLeaf { get { return !Children.Any(); } }
        public bool IsRoot { get { return Parent == null; } }
        public DashboardTreemapNode Parent { get; set; }
        /// <summary>
        /// Builds a new list on every read; Cast throws InvalidCastException if a child does not
        /// implement IDashboardTreemapNode.
        /// </summary>
        IEnumerable<IDashboardTreemapNode> IDashboardTreemapNode.Children { get { return Children.Cast<IDashboardTreemapNode>().ToList(); } }
        System.Windows.Media.Color IDashboardTreemapNode.Color { get { return ColorHelper.FromColor(Color); } }
        bool IDashboardTreemapNode.IsLeaf { get { return IsLeaf; } }
        bool IDashboardTreemapNode.IsRoot { get { return IsRoot; } }
        string IDashboardTreemapNode.Label { get { return Label; } }
        object IDashboardTreemapNode.ToolTip { get { return ToolTip; } }
        object IDashboardTreemapNode.Value { get { return Value; } }
    }
}
