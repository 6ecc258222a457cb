/*
 * Exposes ResourceTreeControl's dependency properties as typed trigger members. Each getter calls
 * GetValue with a ResourceTreeControl.*Property field and typeof(ResourceTreeControl), and each
 * setter calls SetValue with the same field. The members cover bool switches for editing,
 * drag-drop and node expansion, strings naming group key, parent, caption and check-box fields, a
 * group source, cell templates, styles for the inner tree list, a context menu, and references to
 * a SchedulerControl and a ResourceTreeControl. The class has no MarkupExtension partners and
 * keeps no fields of its own.
 */
using System.Collections;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Markup;
using System.Windows.Media.Animation;
using System.Collections.Generic;
using System.Windows.Media.TextFormatting;
using DevExpress.Data;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Utils;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.UI;
using DevExpress.Utils.Controls;
using DevExpress.XtraScheduler.Drawing;
using DevExpress.Xpf.Printing;
using DevExpress.XtraScheduler.Printing;
using DevExpress.Data.Browsing.Design;
using System.Windows.Controls.Primitives;
using DevExpress.XtraScheduler.Native;
using DevExpress.Xpf.Scheduling.Menu;
using DevExpress.Xpf.Scheduling.Printing;
using DevExpress.Xpf.Scheduling.UIAutomation;
using DevExpress;
using DevExpress.Data.Browsing;
using System.ComponentModel.Design;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.Scheduling.TypedStyles;
using DevExpress.Xpf.Scheduling.Extensions;
using DevExpress.Xpf.Scheduling.Native;
using DevExpress.Utils.Serializing;
using DevExpress.XtraScheduler.Localization;
using System.Windows.Threading;
using DevExpress.Internal;
using DevExpress.Xpf.Scheduling.Themes;
using DevExpress.Xpf.LayoutControl;
using System.Windows.Data.Native;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.Native;
namespace DevExpress.Xpf.Scheduling.TypedStyles {
    /// <summary>
    /// The class builds on the scheduler control base trigger extension rather than a
    /// content-element one. It declares no "_Source" partners, so values are given as typed
    /// literals.
    /// </summary>
    public class ResourceTreeControlTriggerExtension : SchedulerControlBaseTriggerExtension {
        
        /// <summary>
        /// Eight bool properties sit in the "Options" category: the six Allow switches,
        /// AutoExpandAllNodes and ShowBorder. GetValue&lt;bool&gt; gives a non-nullable result, so
        /// none of them can report an unset state through the getter.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowDragDrop"), System.ComponentModel.CategoryAttribute("Options")]
        public bool AllowDragDrop {
            get { return GetValue<bool>(ResourceTreeControl.AllowDragDropProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.AllowDragDropProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowEditing"), System.ComponentModel.CategoryAttribute("Options")]
        public bool AllowEditing {
            get { return GetValue<bool>(ResourceTreeControl.AllowEditingProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.AllowEditingProperty, value); }
        }
        /// <summary>
        /// Group create and group delete are separate properties, and so are resource create and
        /// resource delete. This lets a trigger allow creation while blocking deletion.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowGroupCreate"), System.ComponentModel.CategoryAttribute("Options")]
        public bool AllowGroupCreate {
            get { return GetValue<bool>(ResourceTreeControl.AllowGroupCreateProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.AllowGroupCreateProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowGroupDelete"), System.ComponentModel.CategoryAttribute("Options")]
        public bool AllowGroupDelete {
            get { return GetValue<bool>(ResourceTreeControl.AllowGroupDeleteProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.AllowGroupDeleteProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowResourceCreate"), System.ComponentModel.CategoryAttribute("Options")]
        public bool AllowResourceCreate {
            get { return GetValue<bool>(ResourceTreeControl.AllowResourceCreateProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.AllowResourceCreateProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowResourceDelete"), System.ComponentModel.CategoryAttribute("Options")]
        public bool AllowResourceDelete {
            get { return GetValue<bool>(ResourceTreeControl.AllowResourceDeleteProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.AllowResourceDeleteProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "AutoExpandAllNodes"), System.ComponentModel.CategoryAttribute("Options")]
        public bool AutoExpandAllNodes {
            get { return GetValue<bool>(ResourceTreeControl.AutoExpandAllNodesProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.AutoExpandAllNodesProperty, value); }
        }
        /// <summary>
        /// BrowsableAttribute(false) hides Commands from property browsers. It also hides
        /// GroupCellTemplate, ResourceCellTemplate, RootValue and ActualCellTemplateSelector. All
        /// of these keep public setters.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "Commands"), System.ComponentModel.BrowsableAttribute(false)]
        public ResourceTreeCommands Commands {
            get { return GetValue<ResourceTreeCommands>(ResourceTreeControl.CommandsProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.CommandsProperty, value); }
        }
        /// <summary>
        /// The four *FieldName properties are plain strings in the "Data" category. These accessors
        /// pass them to SetValue as given and do not check that a matching field exists.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupCaptionFieldName"), System.ComponentModel.CategoryAttribute("Data")]
        public string GroupCaptionFieldName {
            get { return GetValue<string>(ResourceTreeControl.GroupCaptionFieldNameProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.GroupCaptionFieldNameProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupCellTemplate"), System.ComponentModel.BrowsableAttribute(false)]
        public DataTemplate GroupCellTemplate {
            get { return GetValue<DataTemplate>(ResourceTreeControl.GroupCellTemplateProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.GroupCellTemplateProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupCheckBoxFieldName"), System.ComponentModel.CategoryAttribute("Data")]
        public string GroupCheckBoxFieldName {
            get { return GetValue<string>(ResourceTreeControl.GroupCheckBoxFieldNameProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.GroupCheckBoxFieldNameProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupKeyFieldName"), System.ComponentModel.CategoryAttribute("Data")]
        public string GroupKeyFieldName {
            get { return GetValue<string>(ResourceTreeControl.GroupKeyFieldNameProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.GroupKeyFieldNameProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupParentFieldName"), System.ComponentModel.CategoryAttribute("Data")]
        public string GroupParentFieldName {
            get { return GetValue<string>(ResourceTreeControl.GroupParentFieldNameProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.GroupParentFieldNameProperty, value); }
        }
        /// <summary>
        /// GroupsSource is typed IEnumerable, unlike the object-typed sources of DataSource. A
        /// value that is not enumerable will therefore not compile when assigned from C#.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupsSource"), System.ComponentModel.CategoryAttribute("Data")]
        public IEnumerable GroupsSource {
            get { return GetValue<IEnumerable>(ResourceTreeControl.GroupsSourceProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.GroupsSourceProperty, value); }
        }
        /// <summary>
        /// NewGroupText and NewResourceText carry only a description attribute and no category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "NewGroupText")]
        public string NewGroupText {
            get { return GetValue<string>(ResourceTreeControl.NewGroupTextProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.NewGroupTextProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "NewResourceText")]
        public string NewResourceText {
            get { return GetValue<string>(ResourceTreeControl.NewResourceTextProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.NewResourceTextProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "ResourceCellTemplate"), System.ComponentModel.BrowsableAttribute(false)]
        public DataTemplate ResourceCellTemplate {
            get { return GetValue<DataTemplate>(ResourceTreeControl.ResourceCellTemplateProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.ResourceCellTemplateProperty, value); }
        }
        /// <summary>
        /// RootValue is typed object, so any value, including null, goes to SetValue with no
        /// conversion.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "RootValue"), System.ComponentModel.BrowsableAttribute(false)]
        public object RootValue {
            get { return GetValue<object>(ResourceTreeControl.RootValueProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.RootValueProperty, value); }
        }
        /// <summary>
        /// RowContextMenu is written with the full DevExpress.Xpf.Bars namespace because the file
        /// has no using directive for that namespace.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "RowContextMenu")]
        public DevExpress.Xpf.Bars.BarPopupBase RowContextMenu {
            get { return GetValue<DevExpress.Xpf.Bars.BarPopupBase>(ResourceTreeControl.RowContextMenuProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.RowContextMenuProperty, value); }
        }
        /// <summary>
        /// Scheduler is the only property in the "Scheduler" category. It stores a SchedulerControl
        /// reference under ResourceTreeControl.SchedulerProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "Scheduler"), System.ComponentModel.CategoryAttribute("Scheduler")]
        public SchedulerControl Scheduler { 
            get { return GetValue<SchedulerControl>(ResourceTreeControl.SchedulerProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.SchedulerProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "ShowBorder"), System.ComponentModel.CategoryAttribute("Options")]
        public bool ShowBorder {
            get { return GetValue<bool>(ResourceTreeControl.ShowBorderProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.ShowBorderProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "ShowSearchPanelMode")]
        public ShowSearchPanelMode ShowSearchPanelMode {
            // The property and its type share the name ShowSearchPanelMode. In the type argument
            // position only types are looked up, so the name there binds to the type and not to
            // this property.
            get { return GetValue<ShowSearchPanelMode>(ResourceTreeControl.ShowSearchPanelModeProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.ShowSearchPanelModeProperty, value); }
        }
        /// <summary>
        /// TreeListControlStyle and TreeListViewStyle are plain Style values. These accessors do
        /// not check their target type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "TreeListControlStyle")]
        public Style TreeListControlStyle {
            get { return GetValue<Style>(ResourceTreeControl.TreeListControlStyleProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.TreeListControlStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "TreeListViewStyle")]
        public Style TreeListViewStyle {
            get { return GetValue<Style>(ResourceTreeControl.TreeListViewStyleProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.TreeListViewStyleProperty, value); }
        }
        /// <summary>
        /// This property is typed ResourceTreeControl and keyed by
        /// ResourceTreeControl.ResourceTreeProperty, so a trigger can hold a tree reference under
        /// that key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "ResourceTree")]
        public ResourceTreeControl ResourceTree {
            get { return GetValue<ResourceTreeControl>(ResourceTreeControl.ResourceTreeProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.ResourceTreeProperty, value); }
        }
        /// <summary>
        /// The type is written with its full System.Windows.Controls name even though that
        /// namespace is imported. The property is hidden from property browsers.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ResourceTreeControl), "ActualCellTemplateSelector"), System.ComponentModel.BrowsableAttribute(false)]
        public System.Windows.Controls.DataTemplateSelector ActualCellTemplateSelector {
            get { return GetValue<System.Windows.Controls.DataTemplateSelector>(ResourceTreeControl.ActualCellTemplateSelectorProperty, typeof(ResourceTreeControl)); }
            set { SetValue(ResourceTreeControl.ActualCellTemplateSelectorProperty, value); }
        }
    }
}
