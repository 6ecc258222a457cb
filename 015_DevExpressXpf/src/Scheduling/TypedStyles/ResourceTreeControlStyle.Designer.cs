using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Automation;
using System.Windows.Markup;
using System.Collections;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.Scheduling.Native;
using DevExpress.Xpf.Printing;
using DevExpress.Utils; 
using DevExpress.Portable;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.Grid;
namespace DevExpress.Xpf.Scheduling.TypedStyles {
	public class ResourceTreeControlStyle : SchedulerControlBaseStyle {
		protected override Type GetTargetType() {
			return typeof(ResourceTreeControl);
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowDragDrop")]
		[Category("Options")]
		public bool AllowDragDrop {
			get { return this.GetValue<bool>(ResourceTreeControl.AllowDragDropProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.AllowDragDropProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowDragDrop")]
		[Category("Options")]
		public MarkupExtension AllowDragDrop_Source { get { return GetSource_(ResourceTreeControl.AllowDragDropProperty); } set { SetSource(ResourceTreeControl.AllowDragDropProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowEditing")]
		[Category("Options")]
		public bool AllowEditing {
			get { return this.GetValue<bool>(ResourceTreeControl.AllowEditingProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.AllowEditingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowEditing")]
		[Category("Options")]
		public MarkupExtension AllowEditing_Source { get { return GetSource_(ResourceTreeControl.AllowEditingProperty); } set { SetSource(ResourceTreeControl.AllowEditingProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowGroupCreate")]
		[Category("Options")]
		public bool AllowGroupCreate {
			get { return this.GetValue<bool>(ResourceTreeControl.AllowGroupCreateProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.AllowGroupCreateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowGroupCreate")]
		[Category("Options")]
		public MarkupExtension AllowGroupCreate_Source { get { return GetSource_(ResourceTreeControl.AllowGroupCreateProperty); } set { SetSource(ResourceTreeControl.AllowGroupCreateProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowGroupDelete")]
		[Category("Options")]
		public bool AllowGroupDelete {
			get { return this.GetValue<bool>(ResourceTreeControl.AllowGroupDeleteProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.AllowGroupDeleteProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowGroupDelete")]
		[Category("Options")]
		public MarkupExtension AllowGroupDelete_Source { get { return GetSource_(ResourceTreeControl.AllowGroupDeleteProperty); } set { SetSource(ResourceTreeControl.AllowGroupDeleteProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowResourceCreate")]
		[Category("Options")]
		public bool AllowResourceCreate {
			get { return this.GetValue<bool>(ResourceTreeControl.AllowResourceCreateProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.AllowResourceCreateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowResourceCreate")]
		[Category("Options")]
		public MarkupExtension AllowResourceCreate_Source { get { return GetSource_(ResourceTreeControl.AllowResourceCreateProperty); } set { SetSource(ResourceTreeControl.AllowResourceCreateProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowResourceDelete")]
		[Category("Options")]
		public bool AllowResourceDelete {
			get { return this.GetValue<bool>(ResourceTreeControl.AllowResourceDeleteProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.AllowResourceDeleteProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AllowResourceDelete")]
		[Category("Options")]
		public MarkupExtension AllowResourceDelete_Source { get { return GetSource_(ResourceTreeControl.AllowResourceDeleteProperty); } set { SetSource(ResourceTreeControl.AllowResourceDeleteProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AutoExpandAllNodes")]
		[Category("Options")]
		public bool AutoExpandAllNodes {
			get { return this.GetValue<bool>(ResourceTreeControl.AutoExpandAllNodesProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.AutoExpandAllNodesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "AutoExpandAllNodes")]
		[Category("Options")]
		public MarkupExtension AutoExpandAllNodes_Source { get { return GetSource_(ResourceTreeControl.AutoExpandAllNodesProperty); } set { SetSource(ResourceTreeControl.AutoExpandAllNodesProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "Commands")]
		[Browsable(false)]
		public ResourceTreeCommands Commands {
			get { return this.GetValue<ResourceTreeCommands>(ResourceTreeControl.CommandsProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.CommandsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "Commands")]
		[Browsable(false)]
		public MarkupExtension Commands_Source { get { return GetSource_(ResourceTreeControl.CommandsProperty); } set { SetSource(ResourceTreeControl.CommandsProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupCaptionFieldName")]
		[Category("Data")]
		public string GroupCaptionFieldName {
			get { return this.GetValue<string>(ResourceTreeControl.GroupCaptionFieldNameProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.GroupCaptionFieldNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupCaptionFieldName")]
		[Category("Data")]
		public MarkupExtension GroupCaptionFieldName_Source { get { return GetSource_(ResourceTreeControl.GroupCaptionFieldNameProperty); } set { SetSource(ResourceTreeControl.GroupCaptionFieldNameProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupCellTemplate")]
		[Browsable(false)]
		public DataTemplate GroupCellTemplate {
			get { return this.GetValue<DataTemplate>(ResourceTreeControl.GroupCellTemplateProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.GroupCellTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupCellTemplate")]
		[Browsable(false)]
		public MarkupExtension GroupCellTemplate_Source { get { return GetSource_(ResourceTreeControl.GroupCellTemplateProperty); } set { SetSource(ResourceTreeControl.GroupCellTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupCheckBoxFieldName")]
		[Category("Data")]
		public string GroupCheckBoxFieldName {
			get { return this.GetValue<string>(ResourceTreeControl.GroupCheckBoxFieldNameProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.GroupCheckBoxFieldNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupCheckBoxFieldName")]
		[Category("Data")]
		public MarkupExtension GroupCheckBoxFieldName_Source { get { return GetSource_(ResourceTreeControl.GroupCheckBoxFieldNameProperty); } set { SetSource(ResourceTreeControl.GroupCheckBoxFieldNameProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupKeyFieldName")]
		[Category("Data")]
		public string GroupKeyFieldName {
			get { return this.GetValue<string>(ResourceTreeControl.GroupKeyFieldNameProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.GroupKeyFieldNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupKeyFieldName")]
		[Category("Data")]
		public MarkupExtension GroupKeyFieldName_Source { get { return GetSource_(ResourceTreeControl.GroupKeyFieldNameProperty); } set { SetSource(ResourceTreeControl.GroupKeyFieldNameProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupParentFieldName")]
		[Category("Data")]
		public string GroupParentFieldName {
			get { return this.GetValue<string>(ResourceTreeControl.GroupParentFieldNameProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.GroupParentFieldNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupParentFieldName")]
		[Category("Data")]
		public MarkupExtension GroupParentFieldName_Source { get { return GetSource_(ResourceTreeControl.GroupParentFieldNameProperty); } set { SetSource(ResourceTreeControl.GroupParentFieldNameProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupsSource")]
		[Category("Data")]
		public IEnumerable GroupsSource {
			get { return this.GetValue<IEnumerable>(ResourceTreeControl.GroupsSourceProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.GroupsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "GroupsSource")]
		[Category("Data")]
		public MarkupExtension GroupsSource_Source { get { return GetSource_(ResourceTreeControl.GroupsSourceProperty); } set { SetSource(ResourceTreeControl.GroupsSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "NewGroupText")]
		public string NewGroupText {
			get { return this.GetValue<string>(ResourceTreeControl.NewGroupTextProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.NewGroupTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "NewGroupText")]
		public MarkupExtension NewGroupText_Source { get { return GetSource_(ResourceTreeControl.NewGroupTextProperty); } set { SetSource(ResourceTreeControl.NewGroupTextProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "NewResourceText")]
		public string NewResourceText {
			get { return this.GetValue<string>(ResourceTreeControl.NewResourceTextProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.NewResourceTextProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "NewResourceText")]
		public MarkupExtension NewResourceText_Source { get { return GetSource_(ResourceTreeControl.NewResourceTextProperty); } set { SetSource(ResourceTreeControl.NewResourceTextProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "ResourceCellTemplate")]
		[Browsable(false)]
		public DataTemplate ResourceCellTemplate {
			get { return this.GetValue<DataTemplate>(ResourceTreeControl.ResourceCellTemplateProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.ResourceCellTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "ResourceCellTemplate")]
		[Browsable(false)]
		public MarkupExtension ResourceCellTemplate_Source { get { return GetSource_(ResourceTreeControl.ResourceCellTemplateProperty); } set { SetSource(ResourceTreeControl.ResourceCellTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "RootValue")]
		[Browsable(false)]
		public object RootValue {
			get { return this.GetValue<object>(ResourceTreeControl.RootValueProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.RootValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "RootValue")]
		[Browsable(false)]
		public MarkupExtension RootValue_Source { get { return GetSource_(ResourceTreeControl.RootValueProperty); } set { SetSource(ResourceTreeControl.RootValueProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "RowContextMenu")]
		public BarPopupBase RowContextMenu {
			get { return this.GetValue<BarPopupBase>(ResourceTreeControl.RowContextMenuProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.RowContextMenuProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "RowContextMenu")]
		public MarkupExtension RowContextMenu_Source { get { return GetSource_(ResourceTreeControl.RowContextMenuProperty); } set { SetSource(ResourceTreeControl.RowContextMenuProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "Scheduler")]
		[Category("Scheduler")]
		public SchedulerControl Scheduler {
			get { return this.GetValue<SchedulerControl>(ResourceTreeControl.SchedulerProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.SchedulerProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "Scheduler")]
		[Category("Scheduler")]
		public MarkupExtension Scheduler_Source { get { return GetSource_(ResourceTreeControl.SchedulerProperty); } set { SetSource(ResourceTreeControl.SchedulerProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "ShowBorder")]
		[Category("Options")]
		public bool ShowBorder {
			get { return this.GetValue<bool>(ResourceTreeControl.ShowBorderProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.ShowBorderProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "ShowBorder")]
		[Category("Options")]
		public MarkupExtension ShowBorder_Source { get { return GetSource_(ResourceTreeControl.ShowBorderProperty); } set { SetSource(ResourceTreeControl.ShowBorderProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "ShowSearchPanelMode")]
		public ShowSearchPanelMode ShowSearchPanelMode {
			get { return this.GetValue<ShowSearchPanelMode>(ResourceTreeControl.ShowSearchPanelModeProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.ShowSearchPanelModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "ShowSearchPanelMode")]
		public MarkupExtension ShowSearchPanelMode_Source { get { return GetSource_(ResourceTreeControl.ShowSearchPanelModeProperty); } set { SetSource(ResourceTreeControl.ShowSearchPanelModeProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "TreeListControlStyle")]
		public System.Windows.Style TreeListControlStyle {
			get { return this.GetValue<System.Windows.Style>(ResourceTreeControl.TreeListControlStyleProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.TreeListControlStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "TreeListControlStyle")]
		public MarkupExtension TreeListControlStyle_Source { get { return GetSource_(ResourceTreeControl.TreeListControlStyleProperty); } set { SetSource(ResourceTreeControl.TreeListControlStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "TreeListViewStyle")]
		public System.Windows.Style TreeListViewStyle {
			get { return this.GetValue<System.Windows.Style>(ResourceTreeControl.TreeListViewStyleProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.TreeListViewStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "TreeListViewStyle")]
		public MarkupExtension TreeListViewStyle_Source { get { return GetSource_(ResourceTreeControl.TreeListViewStyleProperty); } set { SetSource(ResourceTreeControl.TreeListViewStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "ResourceTree")]
		public ResourceTreeControl ResourceTree {
			get { return this.GetValue<ResourceTreeControl>(ResourceTreeControl.ResourceTreeProperty, typeof(ResourceTreeControl)); }
			set { SetValue(ResourceTreeControl.ResourceTreeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "ResourceTree")]
		public MarkupExtension ResourceTree_Source { get { return GetSource_(ResourceTreeControl.ResourceTreeProperty); } set { SetSource(ResourceTreeControl.ResourceTreeProperty, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "CreateGroupSourceObject")]
		[Category("Events")]
		public event CreateGroupSourceObjectEventHandler CreateGroupSourceObject { add { AddHandler(ResourceTreeControl.CreateGroupSourceObjectEvent, value); } remove { RemoveHandler(ResourceTreeControl.CreateGroupSourceObjectEvent, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "CreateResourceSourceObject")]
		[Category("Events")]
		public event CreateResourceSourceObjectEventHandler CreateResourceSourceObject { add { AddHandler(ResourceTreeControl.CreateResourceSourceObjectEvent, value); } remove { RemoveHandler(ResourceTreeControl.CreateResourceSourceObjectEvent, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "InitNewResource")]
		[Category("Events")]
		public event ResourceItemEventHandler InitNewResource { add { AddHandler(ResourceTreeControl.InitNewResourceEvent, value); } remove { RemoveHandler(ResourceTreeControl.InitNewResourceEvent, value); } }
		[DXTypedStyleDescription(typeof(ResourceTreeControl), "RowContextMenuShowing")]
		[Category("Events")]
		public event ResourceTreeRowContextMenuShowingEventHandler RowContextMenuShowing { add { AddHandler(ResourceTreeControl.RowContextMenuShowingEvent, value); } remove { RemoveHandler(ResourceTreeControl.RowContextMenuShowingEvent, value); } }
	}
}
