/*
 * Adds TreeViewItem-specific members on top of HeaderedItemsControlStyle: four routed events, and
 * two boolean properties with their _Source forms. The event accessors store no delegate
 * themselves. Add and remove forward the handler, together with the TreeViewItem routed-event
 * identifier, to the inherited AddHandler and RemoveHandler. GetTargetType narrows the target
 * again, this time to TreeViewItem.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.ComponentModel;
using System.Windows.Markup;
namespace System.Windows.Controls.TypedStyles {
    public class TreeViewItemStyle : HeaderedItemsControlStyle {
        /// <summary>
        /// This is the most-derived override, so a TreeViewItemStyle reports TreeViewItem even
        /// though its base classes return HeaderedItemsControl and ItemsControl.
        /// </summary>
        protected override Type GetTargetType() { return typeof(TreeViewItem); }

        #region Collapsed
        /// <summary>
        /// TreeViewItem registers Collapsed, Expanded, Selected and Unselected as bubbling routed
        /// events. A handler on an outer item therefore also receives these events from nested
        /// items, unless an earlier handler marks them handled.
        /// </summary>
        [Category("Behavior"), Description("Occurs when the \"System.Windows.Controls.TreeViewItem.IsExpanded\"  property changes from true to false.")]
        public event RoutedEventHandler Collapsed {
            add { AddHandler(TreeViewItem.CollapsedEvent, value); }
            remove { RemoveHandler(TreeViewItem.CollapsedEvent, value); }
        }
        #endregion

        #region Expanded
        /// <summary>
        /// Expanded fires only on an actual change of IsExpanded from false to true, so assigning
        /// true to an item that is already expanded raises nothing.
        /// </summary>
        [Category("Behavior"), Description("Occurs when the \"System.Windows.Controls.TreeViewItem.IsExpanded\"  property changes from false to true.")]
        public event RoutedEventHandler Expanded {
            add { AddHandler(TreeViewItem.ExpandedEvent, value); }
            remove { RemoveHandler(TreeViewItem.ExpandedEvent, value); }
        }
        #endregion
        #region Selected
        [Category("Behavior"), Description("Occurs when the \"System.Windows.Controls.TreeViewItem.IsSelected\"  property of a \"System.Windows.Controls.TreeViewItem\"  changes from false to true.")]
        public event RoutedEventHandler Selected {
            add { AddHandler(TreeViewItem.SelectedEvent, value); }
            remove { RemoveHandler(TreeViewItem.SelectedEvent, value); }
        }
        #endregion
        #region Unselected
        [Category("Behavior"), Description("Occurs when the \"System.Windows.Controls.TreeViewItem.IsSelected\"  property of a \"System.Windows.Controls.TreeViewItem\"  changes from true to false.")]
        public event RoutedEventHandler Unselected {
            add { AddHandler(TreeViewItem.UnselectedEvent, value); }
            remove { RemoveHandler(TreeViewItem.UnselectedEvent, value); }
        }
        #endregion

        /// <summary>
        /// This key is TreeViewItem.IsExpandedProperty, which is distinct from the IsExpanded
        /// exposed by DXExpanderTriggerExtension despite the shared name.
        /// </summary>
        [Description("Gets or sets whether the nested items in a \"System.Windows.Controls.TreeViewItem\"  are expanded or collapsed.  ")]
        public bool IsExpanded {
            get { return GetValue<bool>(TreeViewItem.IsExpandedProperty, typeof(TreeViewItem)); }
            set { SetValue(TreeViewItem.IsExpandedProperty, value); }
        }
        [Description("Gets or sets whether the nested items in a \"System.Windows.Controls.TreeViewItem\"  are expanded or collapsed.  ")]
        public MarkupExtension IsExpanded_Source {
            get { return GetSource_(TreeViewItem.IsExpandedProperty); }
            set { SetSource(TreeViewItem.IsExpandedProperty, value); }
        }
        /// <summary>
        /// A change of this property between false and true is what raises Selected or Unselected
        /// above.
        /// </summary>
        [Description("Gets or sets whether a \"System.Windows.Controls.TreeViewItem\"  control is selected.  ")]
        public bool IsSelected {
            get { return GetValue<bool>(TreeViewItem.IsSelectedProperty, typeof(TreeViewItem)); }
            set { SetValue(TreeViewItem.IsSelectedProperty, value); }
        }
        [Description("Gets or sets whether a \"System.Windows.Controls.TreeViewItem\"  control is selected.  ")]
        public MarkupExtension IsSelected_Source {
            get { return GetSource_(TreeViewItem.IsSelectedProperty); }
            set { SetSource(TreeViewItem.IsSelectedProperty, value); }
        }
        /// <summary>
        /// A parameterless constructor lets XAML create the style as an object element.
        /// </summary>
        public TreeViewItemStyle() {}
    }
}
