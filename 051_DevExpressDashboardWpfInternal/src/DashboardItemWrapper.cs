/*
 * Turns a tree of wrappers into a DevExpress docking layout. Each wrapper pairs a dashboard layout
 * node with its view model, and children are added in order through AddChild before CreateLayout
 * runs. CreateLayout walks the tree depth-first: group nodes become DashboardLayoutGroup elements
 * that the children then fill, and leaf nodes become layout items. A node's weight becomes a star
 * width or height along its container's orientation, unless the view model already has one.
 */
using DevExpress.DashboardCommon.Native;
using DevExpress.Xpf.Docking;
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.DashboardWpf.Internal {
    /// <summary>
    /// Each element it creates stores the wrapper in Tag, so an element can be traced back to its
    /// node and view model.
    /// </summary>
    public class DashboardItemWrapper : IDashboardItemWrapper {
        const string RootGroupName = "DashboardRootGroup";
        const string InvisibleGroupNamePrefix = "DashboardInvisibleGroup";
        readonly List<DashboardItemWrapper> children = new List<DashboardItemWrapper>();
        public IEnumerable<DashboardItemWrapper> Children { get { return children; } }
        public IDashboardLayoutNode DashboardLayoutNode { get; set; }
        public ILayoutItemViewModel ViewModel { get; set; }
        public void AddChild(DashboardItemWrapper child) {
            children.Add(child);
        }
        public void CreateLayout(LayoutGroup group, DockLayoutManagerDashboardBehavior control) {
            IDashboardLayoutNode wrappedLayoutNode = DashboardLayoutNode;
            // Only the top group, which has no parent, gets a fresh logical group view model as
            // its data context.
            if(group.Parent == null)
                group.DataContext = ViewModel.DashboardViewModel.CreateLogicalGroupViewModel();
            if(wrappedLayoutNode.IsGroup) {
                // A group node with no orientation is laid out horizontally.
                var groupOrientation = wrappedLayoutNode.Orientation.HasValue ? wrappedLayoutNode.Orientation.Value.ToOrientation() : Orientation.Horizontal;
                DashboardLayoutGroup groupItem = new DashboardLayoutGroup();
                // Unnamed group nodes get a name built from the position of the containing group,
                // not of the new group.
                groupItem.Name = wrappedLayoutNode.DashboardItemName ?? GetInvisibleGroupName(group);
                groupItem.AllowExpand = false;
                groupItem.Tag = this;
                groupItem.Style = control.SelectStyle(ViewModel, ViewModel.DashboardViewModel.DashboardControl);
                groupItem.Orientation = groupOrientation;
                groupItem.DataContext = ViewModel;
                group.Add(groupItem);
                // Weight uses the container's orientation, so weight 2 in a horizontal container
                // gives ItemWidth 2*.
                SetWeight(group.Orientation, wrappedLayoutNode.Weight);
                foreach(DashboardItemWrapper child in Children) {
                    child.CreateLayout(groupItem, control);
                }
            } else {
                BaseDashboardItemViewModelXpf itemViewModel = ViewModel as BaseDashboardItemViewModelXpf;
                DashboardLayoutItem layoutItem = itemViewModel.CreateLayoutItem();
                layoutItem.Name = wrappedLayoutNode.DashboardItemName;
                layoutItem.Content = ViewModel;
                layoutItem.Tag = this;
                layoutItem.Style = control.SelectStyle(ViewModel, itemViewModel.DashboardViewModel.DashboardControl);
                // A fixed element inside a vertical group keeps its natural height. It gets Auto
                // height unless a height was already set, cannot be resized, and takes no weight.
                if(ViewModel is DevExpress.DashboardWpf.Internal.IFixedElementViewModel && group.Orientation == System.Windows.Controls.Orientation.Vertical) {
                    if(!ViewModel.IsItemHeightSet) {
                        ViewModel.ItemHeight = GridLength.Auto;
                    }
                    layoutItem.AllowSizing = false;
                }
                else {
                    SetWeight(group.Orientation, wrappedLayoutNode.Weight);
                }
                group.Add(layoutItem);
            }
        }
        /// <summary>
        /// Level counts the ancestors above the group. A group at index 0 directly under a
        /// parentless root gives "DashboardInvisibleGroup_1_0".
        /// </summary>
        string GetInvisibleGroupName(LayoutGroup group) {
            LayoutGroup parent = group.Parent;
            if(parent != null) {
                int level = 0;
                int index = parent.Items.IndexOf(group);
                while(parent != null) {
                    level++;
                    parent = parent.Parent;
                }
                return string.Format("{0}_{1}_{2}", InvisibleGroupNamePrefix, level, index);
            } 
            return RootGroupName;
        }
        void SetWeight(Orientation orientation, double weight) {
            // Without a view model there is nothing to size, so the weight is dropped.
            if(ViewModel == null) return;
            if(orientation == Orientation.Horizontal) {
                if(!ViewModel.IsItemWidthSet) {
                    ViewModel.ItemWidth = new GridLength(weight, GridUnitType.Star);
                }
            } else {
                if(!ViewModel.IsItemHeightSet) {
                    ViewModel.ItemHeight = new GridLength(weight, GridUnitType.Star);
                }
            }
        }
    }
}
