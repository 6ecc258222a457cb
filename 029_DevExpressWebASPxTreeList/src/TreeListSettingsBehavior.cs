/*
 * Behavior settings for the tree list, each stored through the base class's typed property bag
 * under its own string key with a default value. Most setters return early when the new value
 * equals the current one; otherwise they store it and raise one notification: LayoutChanged,
 * Changed, the local FilterChanged, or TreeList.OnSortChanged. A few setters only store the value
 * and raise nothing. Assign copies every setting from another TreeListSettingsBehavior through
 * these same setters, so only values that actually differ cause notifications.
 */
using System;
using System.ComponentModel;
using DevExpress.Web.ASPxTreeList.Internal;
namespace DevExpress.Web.ASPxTreeList {
	public class TreeListSettingsBehavior : TreeListSettingsBase {
		public TreeListSettingsBehavior(IPropertiesOwner treeList)
			: base(treeList) {
		}
		/// <summary>
		/// The key passed to GetBoolProperty and SetBoolProperty must match exactly, and the
		/// default given in code must match the DefaultValue attribute so an unset value reads the
		/// same as the declared default.
		/// </summary>
		[Description("Gets or sets whether all nodes displayed within the ASPxTreeList are automatically expanded when the ASPxTreeList is being loaded."), DefaultValue(false), NotifyParentProperty(true)]
		public bool AutoExpandAllNodes {
			get { return GetBoolProperty("AutoExpandAllNodes", false); }
			set {
				// The early return keeps LayoutChanged from firing when the stored value would not
				// change.
				if(value == AutoExpandAllNodes) return;
				SetBoolProperty("AutoExpandAllNodes", false, value);
				LayoutChanged();
			}
		}
		[Description("Specifies whether the collapsed parent node should be expanded for filtering if a child node fits the filter conditions."), DefaultValue(false), NotifyParentProperty(true)]
		public bool ExpandNodesOnFiltering {
			get { return GetBoolProperty("ExpandNodesOnFiltering", false); }
			set {
				if(ExpandNodesOnFiltering == value) return;
				SetBoolProperty("ExpandNodesOnFiltering", false, value);
				// FilterChanged is used instead of LayoutChanged so the owner's filter is also
				// refreshed once it is initialized.
				FilterChanged();
			}
		}
		[DefaultValue(true), Description("Gets or sets whether end-users can sort data."), NotifyParentProperty(true)]
		public bool AllowSort {
			get { return GetBoolProperty("AllowSort", true); }
			set {
				if(value == AllowSort) return;
				SetBoolProperty("AllowSort", true, value);
				LayoutChanged();
			}
		}
		[DefaultValue(TreeListColumnSortMode.Default), Description("Gets or sets how the column's data is sorted when sorting is applied to it."), NotifyParentProperty(true)]
		public TreeListColumnSortMode SortMode {
			// The enum is stored through GetEnumProperty and cast back, so any value written by
			// SetEnumProperty under this key is read as a TreeListColumnSortMode.
			get { return (TreeListColumnSortMode)GetEnumProperty("SortMode", TreeListColumnSortMode.Default); }
			set {
				if(value == SortMode)
					return;
				SetEnumProperty("SortMode", TreeListColumnSortMode.Default, value);
				// The null check lets this setting be changed while no tree list owns it; in that
				// case only the stored value changes and no notification is raised.
				if(TreeList != null) {
					TreeList.OnSortChanged();
				}
			}
		}
		[DefaultValue(false), NotifyParentProperty(true), Description("Gets or sets whether the focused node is displayed.")]
		public bool AllowFocusedNode {
			get { return GetBoolProperty("AllowFocusedNode", false); }
			set {
				if(value == AllowFocusedNode) return;
				SetBoolProperty("AllowFocusedNode", false, value);
				LayoutChanged();
			}
		}
		[DefaultValue(false), Description("Specifies whether the partial update feature is enabled."), NotifyParentProperty(true)]
		public bool DisablePartialUpdate {
			get { return GetBoolProperty("DisablePartialUpdate", false); }
			// This setter has no equality check and raises no notification, so the value is
			// written on every set and the owner is not told about it.
			set { SetBoolProperty("DisablePartialUpdate", false, value); }
		}
		[DefaultValue(true), NotifyParentProperty(true), Description("Gets or sets whether end-users can reorder columns by dragging their headers.")]
		public bool AllowDragDrop {
			get { return GetBoolProperty("AllowDragDrop", true); }
			set {
				if(value == AllowDragDrop) return;
				SetBoolProperty("AllowDragDrop", true, value);
				LayoutChanged();
			}
		}
		[DefaultValue(false), NotifyParentProperty(true), Description("FocusedNodeChanged")]
		public bool ProcessFocusedNodeChangedOnServer {
			get { return GetBoolProperty("ProcessFocusedNodeChangedOnServer", false); }
			// Like the other plain setters here, the value is only stored and no Changed or
			// LayoutChanged call follows.
			set { SetBoolProperty("ProcessFocusedNodeChangedOnServer", false, value); }
		}
		[DefaultValue(false), NotifyParentProperty(true), Description("SelectionChanged")]
		public bool ProcessSelectionChangedOnServer {
			get { return GetBoolProperty("ProcessSelectionChangedOnServer", false); }
			set { SetBoolProperty("ProcessSelectionChangedOnServer", false, value); }
		}
		[DefaultValue(TreeListExpandCollapseAction.Button), NotifyParentProperty(true), Description("Gets or sets how end-users can expand/collapse nodes.")]
		public TreeListExpandCollapseAction ExpandCollapseAction {
			get { return (TreeListExpandCollapseAction)GetEnumProperty("ExpandCollapseAction", TreeListExpandCollapseAction.Button); }
			set { SetEnumProperty("ExpandCollapseAction", TreeListExpandCollapseAction.Button, value); }
		}
		[DefaultValue(true), NotifyParentProperty(true), Description("Gets or sets whether the node is automatically focused after its expand button has been clicked.")]
		public bool FocusNodeOnExpandButtonClick {
			get { return GetBoolProperty("FocusNodeOnExpandButtonClick", true); }
			set { SetBoolProperty("FocusNodeOnExpandButtonClick", true, value); }
		}
		[DefaultValue(true), NotifyParentProperty(true), Description("Gets or sets whether the focused node is displayed when the ASPxTreeList is loaded for the first time.")]
		public bool FocusNodeOnLoad {
			get { return GetBoolProperty("FocusNodeOnLoad", true); }
			set {
				if(value == FocusNodeOnLoad) return;
				SetBoolProperty("FocusNodeOnLoad", true, value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// The enum is stored as an int under the key "ColumnResizeModeInternal"; Disabled is used
		/// when nothing has been set. This storage is separate from
		/// TreeListSettingsResizing.ColumnResizeMode.
		/// </summary>
		protected internal ColumnResizeMode ColumnResizeModeInternal {
			get { return (ColumnResizeMode)GetIntProperty("ColumnResizeModeInternal", (int)ColumnResizeMode.Disabled); }
			set {
				if(value == ColumnResizeModeInternal) return;
				SetIntProperty("ColumnResizeModeInternal", (int)ColumnResizeMode.Disabled, (int)value);
				LayoutChanged();
			}
		}
		[Obsolete("Use the SettingsResizing.ColumnResizeMode property instead."), DefaultValue(ColumnResizeMode.Disabled), NotifyParentProperty(true), Browsable(false), EditorBrowsable(EditorBrowsableState.Never), Description("Gets or sets a value that specifies how columns are resized when an end-user changes a column's width.")]
		public ColumnResizeMode ColumnResizeMode {
			// The obsolete public property simply forwards to ColumnResizeModeInternal, so both
			// names read and write the same stored value and raise the same LayoutChanged.
			get { return ColumnResizeModeInternal; }
			set { ColumnResizeModeInternal = value; }
		}
		[DefaultValue(false), NotifyParentProperty(true), AutoFormatDisable, Description("Specifies if ASPxTreeList can automatically truncate the cell texts if they don't fit into the cell width.")]
		public bool AllowEllipsisInText {
			get { return GetBoolProperty("AllowEllipsisInText", false); }
			set { SetBoolProperty("AllowEllipsisInText", false, value); }
		}
		[DefaultValue(GridViewFilterRowMode.Auto), NotifyParentProperty(true), Description("Gets or sets a value defining whether the Filter Row filter is applied automatically or on clicking the Apply button.")]
		public GridViewFilterRowMode FilterRowMode {
			// The enum is kept as an int, so the default is cast to int when stored and the result
			// is cast back when read.
			get { return (GridViewFilterRowMode)GetIntProperty("FilterRowMode", (int)GridViewFilterRowMode.Auto); }
			set {
				if(value == FilterRowMode) return;
				SetIntProperty("FilterRowMode", (int)GridViewFilterRowMode.Auto, (int)value);
				Changed();
			}
		}
		[DefaultValue(true), NotifyParentProperty(true), Description("Gets or sets whether filtering can be applied to the tree list data columns.")]
		public bool AllowAutoFilter {
			get { return GetBoolProperty("AllowAutoFilter", true); }
			set {
				if(value == AllowAutoFilter) return;
				SetBoolProperty("AllowAutoFilter", true, value);
				Changed();
			}
		}
		[DefaultValue(1200), NotifyParentProperty(true), Description("Gets or sets the time interval between the time a user starts typing within the Filter Row, and filtering is applied.")]
		public int AutoFilterRowInputDelay {
			get { return GetIntProperty("AutoFilterRowInputDelay", 1200); }
			set {
				if(value == AutoFilterRowInputDelay) return;
				SetIntProperty("AutoFilterRowInputDelay", 1200, value);
				Changed();
			}
		}
		[DefaultValue(0), NotifyParentProperty(true), Description("Specifies the maximum length of the preview text.")]
		public int MaxPreviewTextLength {
			get { return GetIntProperty("MaxPreviewTextLength", 0); }
			set {
				if(value == MaxPreviewTextLength) return;
				// The check runs after the equality test, so setting the current value again skips
				// validation; a new value must pass CommonUtils.CheckNegativeValue before it is
				// stored. The default of 0 is itself accepted.
				DevExpress.Web.Internal.CommonUtils.CheckNegativeValue(value, "MaxPreviewTextLength");
				SetIntProperty("MaxPreviewTextLength", 0, value);
				Changed();
			}
		}
		[DefaultValue(true), NotifyParentProperty(true), Description("Specifies whether filtering using the header filter is allowed.")]
		public bool AllowHeaderFilter {
			get { return GetBoolProperty("AllowHeaderFilter", true); }
			set {
				if(value == AllowHeaderFilter) return;
				SetEnumProperty("AllowHeaderFilter", true, value);
				Changed();
			}
		}
		[DefaultValue(-1), NotifyParentProperty(true), Description("Gets or sets the maximum number of records that are scanned to populate a header filter dropdown with unique filter values.")]
		public int HeaderFilterMaxRowCount {
			// -1 is the stored marker for the unset or negative case.
			get { return GetIntProperty("HeaderFilterMaxRowCount", -1); }
			set {
				// Every negative input collapses to -1 before the comparison. For example, setting
				// -5 when the value is already -1 returns early without calling Changed.
				if(value < 0)
					value = -1;
				if(value == HeaderFilterMaxRowCount) return;
				SetIntProperty("HeaderFilterMaxRowCount", -1, value);
				Changed();
			}
		}
		/// <summary>
		/// The filter mode has no designer attributes and is visible only inside the assembly and
		/// to derived types. Its default is Extended, and a change goes through FilterChanged.
		/// </summary>
		protected internal TreeListFilterMode FilterMode {
			get { return (TreeListFilterMode)GetEnumProperty("FilterMode", TreeListFilterMode.Extended); }
			set {
				if(value == FilterMode) return;
				SetEnumProperty("FilterMode", TreeListFilterMode.Extended, value);
				FilterChanged();
			}
		}
		[DefaultValue(false), NotifyParentProperty(true), Description("Gets or sets whether the Customization Window is enabled.")]
		public bool EnableCustomizationWindow {
			get { return GetBoolProperty("EnableCustomizationWindow", false); }
			set {
				// The early return applies only after the flag has been set once. The first
				// assignment therefore always stores the value, sets
				// EnableCustWindowPropertyChanged and calls Changed, even when the value equals
				// the default false.
				if(EnableCustWindowPropertyChanged && value == EnableCustomizationWindow) return;
				SetBoolProperty("EnableCustomizationWindow", false, value);
				EnableCustWindowPropertyChanged = true;
				Changed();
			}
		}
		/// <summary>
		/// This flag is kept in the same property bag as the settings. It records that
		/// EnableCustomizationWindow has been assigned at least once, which can separate an
		/// explicit false from the untouched default.
		/// </summary>
		protected internal bool EnableCustWindowPropertyChanged {
			get { return GetBoolProperty("EnableCustWindowPropertyChanged", false); }
			set { SetBoolProperty("EnableCustWindowPropertyChanged", false, value); }
		}
		/// <summary>
		/// Changed always runs first. OnFilterChanged(false) is called only when a tree list exists
		/// and reports Initialized, so filter changes made during setup mark the settings changed
		/// but do not refresh the owner's filter.
		/// </summary>
		protected void FilterChanged() {
			Changed();
			if(TreeList != null && TreeList.Initialized) {
				TreeList.OnFilterChanged(false);
			}
		}
		/// <summary>
		/// base.Assign runs first, then each setting is copied through its public or internal
		/// setter. A differing value raises that setter's own notification, so one Assign can
		/// trigger several LayoutChanged, Changed or FilterChanged calls. A source that is not a
		/// TreeListSettingsBehavior copies only what base.Assign handles.
		/// </summary>
		public override void Assign(TreeListSettingsBase source) {
			base.Assign(source);
			TreeListSettingsBehavior settings = source as TreeListSettingsBehavior;
			if(settings != null) {
				AllowDragDrop = settings.AllowDragDrop;
				AllowFocusedNode = settings.AllowFocusedNode;
				AllowSort = settings.AllowSort;
				// Copying SortMode can call TreeList.OnSortChanged when a tree list is present and
				// the mode differs.
				SortMode = settings.SortMode;
				FilterMode = settings.FilterMode;
				AutoExpandAllNodes = settings.AutoExpandAllNodes;
				ExpandNodesOnFiltering = settings.ExpandNodesOnFiltering;
				DisablePartialUpdate = settings.DisablePartialUpdate;
				ExpandCollapseAction = settings.ExpandCollapseAction;
				FocusNodeOnExpandButtonClick = settings.FocusNodeOnExpandButtonClick;
				FocusNodeOnLoad = settings.FocusNodeOnLoad;
				ProcessFocusedNodeChangedOnServer = settings.ProcessFocusedNodeChangedOnServer;
				ProcessSelectionChangedOnServer = settings.ProcessSelectionChangedOnServer;
				ColumnResizeModeInternal = settings.ColumnResizeModeInternal;
				AllowEllipsisInText = settings.AllowEllipsisInText;
				MaxPreviewTextLength = settings.MaxPreviewTextLength;
				FilterRowMode = settings.FilterRowMode;
				AllowAutoFilter = settings.AllowAutoFilter;
				AutoFilterRowInputDelay = settings.AutoFilterRowInputDelay;
				AllowHeaderFilter = settings.AllowHeaderFilter;
				HeaderFilterMaxRowCount = settings.HeaderFilterMaxRowCount;
				// The inequality guard is needed because the setter always writes and raises the
				// flag on its first use. Without it, copying an equal value would still set
				// EnableCustWindowPropertyChanged and call Changed.
				if(EnableCustomizationWindow != settings.EnableCustomizationWindow) EnableCustomizationWindow = settings.EnableCustomizationWindow;
				// The flag is copied last so the target ends with the source's flag state,
				// overriding the true that the preceding line's setter may have just written.
				if(EnableCustWindowPropertyChanged != settings.EnableCustWindowPropertyChanged) EnableCustWindowPropertyChanged = settings.EnableCustWindowPropertyChanged;
			}
		}
	}
}
