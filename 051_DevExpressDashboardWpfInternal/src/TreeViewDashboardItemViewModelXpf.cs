/*
 * Drives a hierarchical filter tree with tri-state check boxes. CreateDataSource makes one
 * TreeViewData per axis point under the target axis root and registers each one in a
 * TreeViewLocker shared by all items, which maps points to items and holds a single lock. A
 * parent's check state is derived from its children. Setting it pushes the value down to
 * descendants and notifies ancestors, and CheckedChanged is raised only when the outermost setter
 * releases the lock. The view model then gathers every item's selection and passes it to
 * ProcessMouseClick and OnItemSelectionChanged.
 */
using System.Collections.Generic;
using System.Collections.ObjectModel;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Localization;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.Mvvm.Native;
using System;
using System.Linq;

namespace DevExpress.DashboardWpf.Internal
{
    public class TreeViewDashboardItemViewModelXpf : FilterElementDashboardItemViewModelXpf<TreeViewData>
    {
        public override bool IsChecked { get { return ViewModel.TreeViewType == TreeViewDashboardItemType.Checked; } }
        public override DashboardItemType ItemType { get { return DashboardItemType.TreeView; } }
        public virtual bool AutoExpandNodes { get { return ViewModel.AutoExpandNodes; } }
        TreeViewDashboardItemViewModel ViewModel { get { return (TreeViewDashboardItemViewModel)ItemViewModel; } }

        readonly TreeViewLocker locker = new TreeViewLocker();

        public TreeViewDashboardItemViewModelXpf(object parent, string itemName) : base(parent, itemName)
        {
        }

        /// <summary>
        /// An item is checked exactly when its axis point is selected. Each assignment runs the
        /// cascading setter, so an item later in Items can overwrite a value that an ancestor
        /// pushed down to it.
        /// </summary>
        protected override void SetSelection(List<AxisPointTuple> values)
        {
            if (Items == null)
                return;
            ILookup<AxisPoint, AxisPointTuple> selectedPoints = values.ToLookup(x => x.GetAxisPoint());
            foreach (TreeViewData data in Items)
                data.IsChecked = selectedPoints.Contains(data.AxisPoint);
        }

        public override DashboardLayoutItem CreateLayoutItem()
        {
            return new TreeViewDashboardLayoutItem();
        }
        protected override ObservableCollection<TreeViewData> CreateDataSource(MultiDimensionalData mdData)
        {
            // Handlers are detached from the previous items so that discarded items stop
            // reporting. The locker is cleared before refilling because FillHash uses
            // Dictionary.Add, which throws on a point that is already present.
            if (Items != null)
                foreach (TreeViewData data in Items)
                    data.CheckedChanged -= OnDataCheckedChanged;
            ObservableCollection<TreeViewData> dataSource = new ObservableCollection<TreeViewData>();
            locker.Clear();
            AxisPoint root = mdData.GetAxisRoot(TargetAxis[0]);
            foreach (AxisPoint point in root.GetAllAxisPoints(true))
            {
                TreeViewData item = new TreeViewData(point, locker);
                dataSource.Add(item);
                locker.FillHash(point, item);
                item.CheckedChanged += OnDataCheckedChanged;
            }
            return dataSource;
        }
        /// <summary>
        /// Items made here share the locker but are not registered in its map and are not
        /// subscribed to CheckedChanged.
        /// </summary>
        protected override TreeViewData CreateItem(AxisPoint point)
        {
            return new TreeViewData(point, locker);
        }

        /// <summary>
        /// Collects the selection from all items rather than from the sender, so a fully checked
        /// subtree is reported once, by its topmost checked node.
        /// </summary>
        void OnDataCheckedChanged(object sender, EventArgs e)
        {
            if (IsLoading)
                return;
            List<AxisPointTuple> tuples = new List<AxisPointTuple>();
            foreach (TreeViewData item in Items)
                tuples.AddRange(item.GetSelection());
            ProcessMouseClick(tuples);
            OnItemSelectionChanged(tuples);
        }

        public override void OnSelectedItemsChanged()
        {

        }
        public override bool ShowAllValue { get { return true; } }
    }

    public class TreeViewData : FilterElementData
    {
        readonly TreeViewLocker locker;

        public override string Caption
        {
            get { return AxisPoint.Parent != null ? AxisPoint.DisplayText : DashboardLocalizer.GetString(DashboardStringId.FilterCtrlTreeView_AllItemsCaption); }
        }
        /// <summary>
        /// The root item is given ID -2 and ParentID -1; first-level items get ParentID -2, so they
        /// sit beneath the root.
        /// </summary>
        public override int ID { get { return AxisPoint.Parent == null ? -2 : AxisPoint.Index; } }

        public override int ParentID { get { return AxisPoint.Parent != null ? (AxisPoint.Parent.Parent == null ? -2 : AxisPoint.Parent.Index) : -1; } }
        bool? isChecked = null;
        public override bool? IsChecked
        {
            // An item with no child points returns its stored value. Otherwise the state is
            // derived from the children: all checked gives true, some checked or any undetermined
            // gives null, and none checked gives false. Example: three children with two checked
            // yields null.
            get
            {
                if (AxisPoint.ChildItems.Count == 0)
                    return isChecked;
                int checkedChildNodesCnt = 0;
                bool hasUndefinedValue = false;
                foreach (AxisPoint point in AxisPoint.ChildItems)
                {
                    TreeViewData data = locker.GetHashItem(point);
                    if (data.IsChecked == true)
                        checkedChildNodesCnt++;
                    if (data.IsChecked == null)
                        hasUndefinedValue = true;
                }
                if (checkedChildNodesCnt == AxisPoint.ChildItems.Count)
                    return true;
                if (hasUndefinedValue || checkedChildNodesCnt > 0)
                    return null;
                return false;
            }
            set
            {
                // Compares with the stored field, not with the derived value, and the two can
                // differ for items with children.
                if (isChecked == value)
                    return;
                isChecked = value;
                // Only the first setter in a cascade takes the lock, in Up mode. Nested setters
                // find it held, so they skip the ancestor walk and cannot raise CheckedChanged. A
                // null value skips the cascade.
                locker.LockItem(this, LockMode.Up);
                if (isChecked != null)
                {
                    if (!locker.IsLockedDown())
                    {
                        foreach (AxisPoint point in AxisPoint.ChildItems)
                        {
                            TreeViewData data = locker.GetHashItem(point);
                            data.IsChecked = value;
                        }
                    }
                    // In Down mode, a setter reentered from the notifications below updates itself
                    // and its ancestors without overwriting its children. The initiator then
                    // notifies every ancestor so their derived state refreshes.
                    locker.ChangeLockMode(this, LockMode.Down);
                    RaisePropertyChanged("IsChecked");
                    if (!locker.IsLockedUp())
                    {
                        TreeViewData parentData = this;
                        while (parentData != null)
                        {
                            parentData = parentData.AxisPoint.Parent != null ? locker.GetHashItem(parentData.AxisPoint.Parent) : null;
                            if (parentData != null)
                                parentData.RaisePropertyChanged("IsChecked");
                        }
                    }
                }
                locker.UnLockItem(this);
                // Example: checking a parent with two leaf children sets both children while the
                // parent holds the lock, so the event fires once, not three times.
                if (!locker.IsLocked() && CheckedChanged != null)
                    CheckedChanged(this, EventArgs.Empty);
            }
        }
        public event EventHandler<EventArgs> CheckedChanged;

        public TreeViewData(AxisPoint axisPoint, TreeViewLocker locker)
            : base(axisPoint)
        {
            this.locker = locker;
        }
        public override IList<AxisPointTuple> GetSelection()
        {
            // An item contributes only when it is fully checked and its parent is not. Partially
            // checked items contribute nothing, and a root with no parent counts as having an
            // unchecked parent.
            bool parentIsNotChecked = AxisPoint.Parent == null || locker.GetHashItem(AxisPoint.Parent).IsChecked != true;
            if (IsChecked == true)
                if (parentIsNotChecked)
                    return new List<AxisPointTuple>(AxisPoint.GetAxisPoints().Select(p => new AxisPointTuple(p)));
            return new List<AxisPointTuple>();
        }
    }

    /// <summary>
    /// Has one lock slot: the first LockItem wins, and only the holder can change the mode or
    /// release it. GetHashItem throws KeyNotFoundException for an unregistered point.
    /// </summary>
    public class TreeViewLocker
    {
        readonly Dictionary<AxisPoint, TreeViewData> hash = new Dictionary<AxisPoint, TreeViewData>();
        TreeViewData lockedItem;
        LockMode mode;

        public void Clear()
        {
            hash.Clear();
            lockedItem = null;
        }
        public void FillHash(AxisPoint point, TreeViewData item)
        {
            hash.Add(point, item);
        }
        public TreeViewData GetHashItem(AxisPoint point)
        {
            return hash[point];
        }

        public void LockItem(TreeViewData item, LockMode mode)
        {
            if (!IsLocked())
            {
                lockedItem = item;
                this.mode = mode;
            }
        }
        public void ChangeLockMode(TreeViewData item, LockMode mode)
        {
            if (lockedItem == item)
                this.mode = mode;
        }
        public void UnLockItem(TreeViewData item)
        {
            if (lockedItem == item)
                lockedItem = null;
        }

        public bool IsLockedUp()
        {
            return IsLocked() && mode == LockMode.Up;
        }

        public bool IsLockedDown()
        {
            return IsLocked() && mode == LockMode.Down;
        }
        public bool IsLocked()
        {
            return lockedItem != null;
        }
    }
}
