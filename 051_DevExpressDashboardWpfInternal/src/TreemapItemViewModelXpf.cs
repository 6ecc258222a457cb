/*
 * Renders a treemap item and turns pointer activity on it into dashboard interactivity. Each load
 * runs DashboardTreemapNodeGeneratorXpf over the returned data and wraps the nodes in
 * TreemapNodeXpf through Generate. Generate's cache keeps one wrapper per node, so SetSelection
 * can map selected axis points back to the wrappers the control shows. Mouse handlers hit-test the
 * TreeMapControl, read the wrapper from the item's Tag and turn it into axis point tuples for
 * ProcessMouseClick or ProcessMouseDoubleClick. suppressInteractivity links a double-click to the
 * mouse-up that follows it.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.Xpf.TreeMap;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using System.Windows.Input;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Mvvm.Native;
using DevExpress.DashboardWpf.ControlPanel;
using System.Windows;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.Viewer;

namespace DevExpress.DashboardWpf.Internal
{
    public class TreemapItemViewModelXpf : BaseDashboardItemViewModelXpf, ITreemapNodeGenerator
    {
        /// <summary>
        /// Keyed by the common node and cleared on every load, so wrappers built for earlier data
        /// are not handed out again.
        /// </summary>
        readonly Dictionary<IDashboardTreemapNode, TreemapNodeXpf> nodeCache = new Dictionary<IDashboardTreemapNode, TreemapNodeXpf>();
        public override DashboardItemType ItemType { get { return DashboardItemType.Treemap; } }
        public virtual ObservableCollection<TreemapNodeXpf> SelectedItems
        {
            get { return selectedItems; }
            set { selectedItems = value; }
        }
        ObservableCollection<TreemapNodeXpf> selectedItems = new ObservableCollection<TreemapNodeXpf>();
        IList<DashboardTreemapNode> dataCore { get; set; }

        public virtual IEnumerable Data { get; set; }
        public virtual TreeMapLayoutAlgorithmBase LayoutAlgorithm
        {
            get
            {
                // The direction is mapped by enum member name, so Enum.Parse throws
                // ArgumentException for a name that LayoutDirection lacks. A new algorithm object
                // is built on every read.
                LayoutDirection direction = (LayoutDirection)System.Enum.Parse(typeof(LayoutDirection), ViewModel.LayoutDirection.ToString());
                switch (ViewModel.LayoutAlgorithm)
                {
                    case DashboardTreemapLayoutAlgorithm.SliceAndDice:
                        return new SliceAndDiceLayoutAlgorithm
                        {
                            Direction = direction
                        };
                    // Unknown algorithm values fall through to the squarified layout.
                    default:
                    case DashboardTreemapLayoutAlgorithm.Squarified:
                        return new SquarifiedLayoutAlgorithm
                        {
                            Direction = direction
                        }; ;
                    case DashboardTreemapLayoutAlgorithm.Striped:
                        return new StripedLayoutAlgorithm
                        {
                            Direction = direction
                        };
                }
            }
        }
        protected override bool IsVisualInteractivitySupported { get { return true; } }

        private TreemapDashboardItemViewModel ViewModel { get { return (TreemapDashboardItemViewModel)ItemViewModel; } }

        bool suppressInteractivity = false;
        public TreemapItemViewModelXpf(object parent, string itemName) : base(parent, itemName) { }
        public override DashboardLayoutItem CreateLayoutItem() { return new TreemapDashboardLayoutItem(); }
        public void OnTreeMapMouseDoubleClick(ItemMouseEventArgs args)
        {
            MouseButtonEventArgs eventArgs = (MouseButtonEventArgs)args.OriginalEvent;
            if (CheckMouseButtonEventArgs(eventArgs))
            {
                TreeMapControl treeMapControl = (TreeMapControl)args.Sender;
                // With onlyParent false, a group resolves to its descendant leaves, and the
                // double-click uses only the first of them.
                AxisPointTuple axisPointTuple = GetAxisPointTuples(treeMapControl, eventArgs.GetPosition(treeMapControl), false).FirstOrDefault();
                if (axisPointTuple != null)
                {
                    ProcessMouseDoubleClick(eventArgs, axisPointTuple);
                    // Blocks the click handling of the following mouse-up, so a double-click that
                    // drilled down does not also change the selection. Reset by that mouse-up or
                    // by the next data load.
                    suppressInteractivity = true;
                }
            }
            RaiseMouseDoubleClick(() => GetDataPointInfo(args));
        }
        public void OnTreeMapMouseUp(ItemMouseEventArgs args)
        {
            MouseButtonEventArgs eventArgs = (MouseButtonEventArgs)args.OriginalEvent;
            if (!suppressInteractivity && CheckMouseButtonEventArgs(eventArgs))
            {
                TreeMapControl treeMapControl = (TreeMapControl)args.Sender;
                ProcessMouseClick(GetAxisPointTuples(treeMapControl, eventArgs.GetPosition(treeMapControl), false));
            }
            // The flag is cleared on every mouse-up, so it blocks at most one click.
            suppressInteractivity = false;
            RaiseMouseUp(() => GetDataPointInfo(args));
        }
        public void OnTreeMapMouseMove(ItemMouseEventArgs args)
        {
            TreeMapControl treeMapControl = (TreeMapControl)args.Sender;
            bool isEnabled = IsHighlightEnabled;
            // In single master filter mode, highlighting is off while the pointer is over an item
            // with children, so only leaf items highlight. Other modes use IsHighlightEnabled
            // unchanged.
            if (isEnabled && MasterFilterMode == DashboardItemMasterFilterMode.Single)
            {
                TreeMapHitInfo hitInfo = treeMapControl.CalcHitInfo(args.OriginalEvent.GetPosition(treeMapControl));
                if (hitInfo.TreeMapItem != null && hitInfo.TreeMapItem.Children.Count > 0)
                    isEnabled = false;
            }
            treeMapControl.EnableHighlighting = isEnabled;
            RaiseMouseMove(() => GetDataPointInfo(args));
        }
        public void OnTreeMapMouseDown(ItemMouseEventArgs args)
        {
            RaiseMouseDown(() => GetDataPointInfo(args));
        }
        /// <summary>
        /// Returns null when the pointer is over no item. Otherwise, the hovered item's own axis
        /// point (onlyParent true) gives the path under "Default", and all value data members are
        /// listed as measures.
        /// </summary>
        public DataPointInfo GetDataPointInfo(ItemMouseEventArgs args)
        {
            TreeMapControl treeMapControl = (TreeMapControl)args.Sender;
            Point mousePoint = args.OriginalEvent.GetPosition(treeMapControl);
            TreeMapHitInfo hitInfo = treeMapControl.CalcHitInfo(mousePoint);
            if (hitInfo.TreeMapItem != null)
            {
                DataPointInfo pointInfo = new DataPointInfo();
                AxisPointTuple axisPointTuple = GetAxisPointTuples(treeMapControl, mousePoint, true).FirstOrDefault();
                pointInfo.DimensionValues.Add("Default", GetDataPointPath(axisPointTuple.GetAxisPoint()));
                pointInfo.Measures.AddRange(ViewModel.ValueDataMembers);
                return pointInfo;
            }
            return null;
        }

        protected override DashboardItemDataInfo LoadDataCore(XpfItemState state)
        {
            return XpfDataService.GetDashboardItemData(state);
        }
        protected override void OnDataLoaded(DashboardItemDataInfo result)
        {
            nodeCache.Clear();
            var vm = (TreemapDashboardItemViewModel)result.ViewModel;
            // The view model comes from the result, not from the current ItemViewModel, and no
            // drill-down state is passed.
            var generator = new DashboardTreemapNodeGeneratorXpf(vm, result.MDData, null);
            dataCore = generator.Generate();
            // Only top-level nodes are wrapped here; other nodes enter the cache only when
            // Generate is called for them.
            Data = dataCore.Select(x => Generate((IDashboardTreemapNode)x)).ToList();
            suppressInteractivity = false;
        }

        public TreemapNodeXpf Generate(IDashboardTreemapNode node)
        {
            TreemapNodeXpf xpfNode = null;
            if (!nodeCache.TryGetValue(node, out xpfNode))
            {
                xpfNode = new TreemapNodeXpf(this, node);
                nodeCache[node] = xpfNode;
            }
            return xpfNode;
        }
        protected override void SetSelection(List<AxisPointTuple> values)
        {
            // Only the first axis point of each tuple is matched. Nodes with no cached wrapper are
            // skipped, so SelectedItems holds only wrappers already created for the current data.
            SelectedItems.Clear();
            foreach (AxisPointTuple tuple in values)
                foreach (IDashboardTreemapNode dataItem in DashboardTreemapNodeGenerator.GetDashboardTreemapNode(dataCore, tuple.AxisPoints[0]))
                {
                    TreemapNodeXpf xpfNode = null;
                    if (nodeCache.TryGetValue(dataItem, out xpfNode))
                        SelectedItems.Add(xpfNode);
                }
        }

        protected override InteractivityControllerBase CreateInteractivityController(DataDashboardItem dataDashboardItem) {
            return new TreemapInteractivityController(TargetAxis, this, dataDashboardItem);
        }

        /// <summary>
        /// Returns an empty list when no item is hit or when the item's Tag holds no wrapper.
        /// </summary>
        IList<AxisPointTuple> GetAxisPointTuples(TreeMapControl control, Point point, bool onlyParent)
        {
            List<AxisPointTuple> axisPointTuples = new List<AxisPointTuple>();
            TreeMapItem parent = control.CalcHitInfo(point).TreeMapItem;
            if (parent != null)
            {
                TreemapNodeXpf parentNode = (TreemapNodeXpf)parent.Tag;
                if (parentNode != null)
                    AddAxisPointTuples(axisPointTuples, parentNode, onlyParent);
            }
            return axisPointTuples;
        }
        /// <summary>
        /// A leaf, or any node when onlyParent is true, adds its own axis point; otherwise the
        /// children are walked recursively. Example: a group with leaf X and child group Y, which
        /// holds leaves Y1 and Y2, yields X, Y1, Y2.
        /// </summary>
        void AddAxisPointTuples(IList<AxisPointTuple> axisPointTuples, TreemapNodeXpf parentNode, bool onlyParent)
        {
            if (parentNode.Children.Count() == 0 || onlyParent)
                axisPointTuples.Add(new AxisPointTuple(((DashboardTreemapNodeXpf)parentNode.Node).AxisPoint));
            else
                foreach (TreemapNodeXpf childNode in parentNode.Children)
                    AddAxisPointTuples(axisPointTuples, childNode, onlyParent);
        }

        public override IList<string> GetPdfProperties() {
            return PdfPropertiesContainer.ExportToPdfTreemapOptions;
        }
    }
}
