/*
 * Holds the tree list's replaceable UI texts on top of the shared grid text settings. Command and
 * confirmation texts are stored by string key through GetStringProperty and SetStringProperty,
 * with the current localizer string passed as the default argument. Toolbar and
 * customization-window texts are stored with an empty default, and the GetToolbar* helpers turn a
 * toolbar value into the localizer text when nothing is set. A few properties hold nothing here
 * and forward to the base class or to the owning tree list's loading panel settings. Assign copies
 * the keyed values from another instance after the base copy.
 */
namespace DevExpress.Web.ASPxTreeList {
	using System;
	using System.ComponentModel;
	using DevExpress.Utils;
	using DevExpress.Web.ASPxTreeList.Localization;
	using DevExpress.Web.Internal;
	/// <summary>
	/// Each instance belongs to one tree list: the constructor accepts only an ASPxTreeList, and
	/// TreeList recovers it from Owner by cast.
	/// </summary>
	public class TreeListSettingsText : ASPxGridTextSettingsBase {
		public TreeListSettingsText(ASPxTreeList treeList)
			: base(treeList) {
		}
		/// <summary>
		/// A direct cast: it yields null when Owner is null, which LoadingPanelText checks for, and
		/// throws InvalidCastException if Owner is some other type.
		/// </summary>
		[ Description("For internal use only.") ]
		public ASPxTreeList TreeList { get { return (ASPxTreeList)Owner; } }
		/// <summary>
		/// The key string and the localizer default appear in both accessors and must stay
		/// identical in both, or a value set here is not the one read back. The localizer is
		/// queried on every access, so the default passed in follows the current localization
		/// rather than the DefaultValue literal.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue("Confirm Delete?"),
		Description("Gets or sets the text displayed within the Confirm Delete window."),
		Localizable(true)]
		public string ConfirmDelete {
			get { return GetStringProperty("ConfirmDelete", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.ConfirmDelete)); }
			set { SetStringProperty("ConfirmDelete", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.ConfirmDelete), value); }
		}
		/// <summary>
		/// Same keyed pattern as ConfirmDelete; Assign copies it last, after all the toolbar texts.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue("Are you sure you want to perform the action? All unsaved grid data will be lost."),
		Description("Gets or sets the confirm message text shown before tree list data changes are lost in batch edit mode."),
		Localizable(true)]
		public string ConfirmOnLosingBatchChanges {
			get { return GetStringProperty("ConfirmOnLosingBatchChanges", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.ConfirmOnLosingBatchChanges)); }
			set { SetStringProperty("ConfirmOnLosingBatchChanges", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.ConfirmOnLosingBatchChanges), value); }
		}
		/// <summary>
		/// Edit, New, Delete, Recover, Update and Cancel all pass the localizer text as the default
		/// to both accessors, unlike the Toolbar* texts further down, whose default is empty.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue("Edit"),
		Description("Gets or sets the text displayed within the Edit command button."),
		Localizable(true)]
		public string CommandEdit {
			get { return GetStringProperty("CommandEdit", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandEdit)); }
			set { SetStringProperty("CommandEdit", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandEdit), value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue("New"),
		Description("Gets or sets the text displayed within the New command button."),
		Localizable(true)]
		public string CommandNew {
			get { return GetStringProperty("CommandNew", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandNew)); }
			set { SetStringProperty("CommandNew", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandNew), value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue("Delete"),
		Description("Gets or sets the text displayed within the Delete command button."),
		Localizable(true)]
		public string CommandDelete {
			get { return GetStringProperty("CommandDelete", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandDelete)); }
			set { SetStringProperty("CommandDelete", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandDelete), value); }
		}
		/// <summary>
		/// Called a command item rather than a button, but stored and defaulted exactly like the
		/// other command texts.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue("Recover"),
		Description("Gets or sets the text displayed within the Recover command item."),
		Localizable(true)]
		public string CommandRecover {
			get { return GetStringProperty("CommandRecover", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandRecover)); }
			set { SetStringProperty("CommandRecover", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandRecover), value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue("Update"),
		Description("Gets or sets the text displayed within the Update command button."),
		Localizable(true)]
		public string CommandUpdate {
			get { return GetStringProperty("CommandUpdate", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandUpdate)); }
			set { SetStringProperty("CommandUpdate", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandUpdate), value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue("Cancel"),
		Description("Gets or sets the text displayed within the Cancel command button."),
		Localizable(true)]
		public string CommandCancel {
			get { return GetStringProperty("CommandCancel", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandCancel)); }
			set { SetStringProperty("CommandCancel", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.CommandCancel), value); }
		}
		/// <summary>
		/// Redeclared with new only to carry tree-list attributes; the value lives in the base
		/// property, so reading it through a base-typed reference gives the same result. Assign
		/// does not list it and leaves it to base.Assign.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the \"Clear\" command item."),
		Localizable(true)]
		public new string CommandClearFilter {
			get { return base.CommandClearFilter; }
			set { base.CommandClearFilter = value; }
		}
		/// <summary>
		/// Same forwarding as CommandClearFilter, with no state of its own in this class.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Apply Filter command item."),
		Localizable(true)]
		public new string CommandApplyFilter {
			get { return base.CommandApplyFilter; }
			set { base.CommandApplyFilter = value; }
		}
		/// <summary>
		/// Keyed with a localized default, like the command texts.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue("The node has descendant nodes."),
		Description("Gets or sets the error text displayed when deleting a parent node."),
		Localizable(true)]
		public string RecursiveDeleteError {
			get { return GetStringProperty("RecursiveDeleteError", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.RecursiveDeleteError)); }
			set { SetStringProperty("RecursiveDeleteError", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.RecursiveDeleteError), value); }
		}
		/// <summary>
		/// Toolbar texts default to an empty string rather than to localized text, so empty here
		/// means unset. The raw property gives back what was stored, and GetToolbarFullExpand turns
		/// an empty or null value into the localizer's Toolbar_FullExpand text; a stored value such
		/// as Open all is returned unchanged by both.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Expand All toolbar item."),
		Localizable(true)]
		public string ToolbarFullExpand {
			get { return GetStringProperty("ToolbarFullExpand", string.Empty); }
			set { SetStringProperty("ToolbarFullExpand", string.Empty, value); }
		}
		/// <summary>
		/// Every Toolbar* property down to ToolbarExportTo follows this pattern and has a matching
		/// GetToolbar* helper below that supplies the localized fallback.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Collapse All toolbar item."),
		Localizable(true)]
		public string ToolbarFullCollapse {
			get { return GetStringProperty("ToolbarFullCollapse", string.Empty); }
			set { SetStringProperty("ToolbarFullCollapse", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Clear Sorting toolbar item."),
		Localizable(true)]
		public string ToolbarClearSorting {
			get { return GetStringProperty("ToolbarClearSorting", string.Empty); }
			set { SetStringProperty("ToolbarClearSorting", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Footer toolbar item."),
		Localizable(true)]
		public string ToolbarShowFooter {
			get { return GetStringProperty("ToolbarShowFooter", string.Empty); }
			set { SetStringProperty("ToolbarShowFooter", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Filter Row toolbar item."),
		Localizable(true)]
		public string ToolbarShowFilterRow {
			get { return GetStringProperty("ToolbarShowFilterRow", string.Empty); }
			set { SetStringProperty("ToolbarShowFilterRow", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Filter Row Menu toolbar item."),
		Localizable(true)]
		public string ToolbarShowFilterRowMenu {
			get { return GetStringProperty("ToolbarShowFilterRowMenu", string.Empty); }
			set { SetStringProperty("ToolbarShowFilterRowMenu", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Clear Filter toolbar item."),
		Localizable(true)]
		public string ToolbarClearFilter {
			get { return GetStringProperty("ToolbarClearFilter", string.Empty); }
			set { SetStringProperty("ToolbarClearFilter", string.Empty, value); }
		}
		/// <summary>
		/// Paired with GetToolbarShowCustomizationWindow; this is the toolbar item's text, separate
		/// from CustomizationWindowCaption, which has no fallback helper here.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Column Chooser toolbar item."),
		Localizable(true)]
		public string ToolbarShowCustomizationWindow {
			get { return GetStringProperty("ToolbarShowCustomizationWindow", string.Empty); }
			set { SetStringProperty("ToolbarShowCustomizationWindow", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Expand toolbar item."),
		Localizable(true)]
		public string ToolbarExpandNode {
			get { return GetStringProperty("ToolbarExpandNode", string.Empty); }
			set { SetStringProperty("ToolbarExpandNode", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Collapse toolbar item."),
		Localizable(true)]
		public string ToolbarCollapseNode {
			get { return GetStringProperty("ToolbarCollapseNode", string.Empty); }
			set { SetStringProperty("ToolbarCollapseNode", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Refresh toolbar item."),
		Localizable(true)]
		public string ToolbarRefresh {
			get { return GetStringProperty("ToolbarRefresh", string.Empty); }
			set { SetStringProperty("ToolbarRefresh", string.Empty, value); }
		}
		/// <summary>
		/// Uses its own key, separate from ToolbarNew, so the two items can carry different texts;
		/// each has its own helper.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the New Root toolbar item."),
		Localizable(true)]
		public string ToolbarNewRoot {
			get { return GetStringProperty("ToolbarNewRoot", string.Empty); }
			set { SetStringProperty("ToolbarNewRoot", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the New toolbar item."),
		Localizable(true)]
		public string ToolbarNew {
			get { return GetStringProperty("ToolbarNew", string.Empty); }
			set { SetStringProperty("ToolbarNew", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Edit toolbar item."),
		Localizable(true)]
		public string ToolbarEdit {
			get { return GetStringProperty("ToolbarEdit", string.Empty); }
			set { SetStringProperty("ToolbarEdit", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Delete toolbar item."),
		Localizable(true)]
		public string ToolbarDelete {
			get { return GetStringProperty("ToolbarDelete", string.Empty); }
			set { SetStringProperty("ToolbarDelete", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Update toolbar item."),
		Localizable(true)]
		public string ToolbarUpdate {
			get { return GetStringProperty("ToolbarUpdate", string.Empty); }
			set { SetStringProperty("ToolbarUpdate", string.Empty, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Cancel toolbar item."),
		Localizable(true)]
		public string ToolbarCancel {
			get { return GetStringProperty("ToolbarCancel", string.Empty); }
			set { SetStringProperty("ToolbarCancel", string.Empty, value); }
		}
		/// <summary>
		/// Resolved by GetToolbarExport, whose name drops the To suffix that the key and property
		/// keep.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the Export toolbar item."),
		Localizable(true)]
		public string ToolbarExportTo {
			get { return GetStringProperty("ToolbarExportTo", string.Empty); }
			set { SetStringProperty("ToolbarExportTo", string.Empty, value); }
		}
		/// <summary>
		/// Stored with an empty default and, unlike the toolbar texts, no helper in this class
		/// substitutes a localized value for it. It is not among the properties Assign copies.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the Customization Window's caption."),
		Localizable(false)]
		public string CustomizationWindowCaption {
			get { return GetStringProperty("CustomizationWindowCaption", string.Empty); }
			set { SetStringProperty("CustomizationWindowCaption", string.Empty, value); }
		}
		/// <summary>
		/// Same as CustomizationWindowCaption: empty default, no fallback helper here, and not
		/// copied by Assign.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Description("Gets or sets the text displayed within the ASPxTreeList customization window's footer."),
		Localizable(false)]
		public string CustomizationWindowFooterText {
			get { return GetStringProperty("CustomizationWindowFooterText", string.Empty); }
			set { SetStringProperty("CustomizationWindowFooterText", string.Empty, value); }
		}
		/// <summary>
		/// Holds no state in this object; it reads and writes the owning tree list's
		/// SettingsLoadingPanel.Text. Without an owner, get returns null and set discards the
		/// value, and Assign does not copy it.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(@"Loading&hellip;"),
		Description("Gets or sets the text displayed within a Loading Panel."),
		Localizable(false)]
		public string LoadingPanelText {
			get { return TreeList != null ? TreeList.SettingsLoadingPanel.Text : null; }
			set { if(TreeList != null) TreeList.SettingsLoadingPanel.Text = value; }
		}
		/// <summary>
		/// Resolves the effective toolbar text: the stored value when it is non-empty, otherwise
		/// the localizer string for the matching id. Null and empty both count as unset, so
		/// assigning an empty string brings back the localized text. The localizer is consulted
		/// only in the fallback.
		/// </summary>
		protected internal string GetToolbarFullExpand() {
			if(!string.IsNullOrEmpty(ToolbarFullExpand)) return ToolbarFullExpand;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_FullExpand);
		}
		/// <summary>
		/// Same rule as GetToolbarFullExpand; each helper below pairs one Toolbar* property with
		/// the Toolbar_* localizer id of the same name.
		/// </summary>
		protected internal string GetToolbarFullCollapse() {
			if(!string.IsNullOrEmpty(ToolbarFullCollapse)) return ToolbarFullCollapse;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_FullCollapse);
		}
		protected internal string GetToolbarClearSorting() {
			if(!string.IsNullOrEmpty(ToolbarClearSorting)) return ToolbarClearSorting;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_ClearSorting);
		}
		protected internal string GetToolbarShowFooter() {
			if(!string.IsNullOrEmpty(ToolbarShowFooter)) return ToolbarShowFooter;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_ShowFooter);
		}
		protected internal string GetToolbarShowFilterRow() {
			if(!string.IsNullOrEmpty(ToolbarShowFilterRow)) return ToolbarShowFilterRow;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_ShowFilterRow);
		}
		protected internal string GetToolbarShowFilterRowMenu() {
			if(!string.IsNullOrEmpty(ToolbarShowFilterRowMenu)) return ToolbarShowFilterRowMenu;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_ShowFilterRowMenu);
		}
		protected internal string GetToolbarClearFilter() {
			if(!string.IsNullOrEmpty(ToolbarClearFilter)) return ToolbarClearFilter;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_ClearFilter);
		}
		protected internal string GetToolbarShowCustomizationWindow() {
			if(!string.IsNullOrEmpty(ToolbarShowCustomizationWindow)) return ToolbarShowCustomizationWindow;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_ShowCustomizationWindow);
		}
		protected internal string GetToolbarExpandNode() {
			if(!string.IsNullOrEmpty(ToolbarExpandNode)) return ToolbarExpandNode;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_ExpandNode);
		}
		protected internal string GetToolbarCollapseNode() {
			if(!string.IsNullOrEmpty(ToolbarCollapseNode)) return ToolbarCollapseNode;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_CollapseNode);
		}
		protected internal string GetToolbarRefresh() {
			if(!string.IsNullOrEmpty(ToolbarRefresh)) return ToolbarRefresh;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_Refresh);
		}
		protected internal string GetToolbarNewRoot() {
			if(!string.IsNullOrEmpty(ToolbarNewRoot)) return ToolbarNewRoot;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_NewRoot);
		}
		protected internal string GetToolbarNew() {
			if(!string.IsNullOrEmpty(ToolbarNew)) return ToolbarNew;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_New);
		}
		protected internal string GetToolbarEdit() {
			if(!string.IsNullOrEmpty(ToolbarEdit)) return ToolbarEdit;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_Edit);
		}
		protected internal string GetToolbarDelete() {
			if(!string.IsNullOrEmpty(ToolbarDelete)) return ToolbarDelete;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_Delete);
		}
		protected internal string GetToolbarUpdate() {
			if(!string.IsNullOrEmpty(ToolbarUpdate)) return ToolbarUpdate;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_Update);
		}
		protected internal string GetToolbarCancel() {
			if(!string.IsNullOrEmpty(ToolbarCancel)) return ToolbarCancel;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_Cancel);
		}
		/// <summary>
		/// Falls back to the Toolbar_ExportTo id, which matches the property rather than this
		/// helper's own name.
		/// </summary>
		protected internal string GetToolbarExport() {
			if(!string.IsNullOrEmpty(ToolbarExportTo)) return ToolbarExportTo;
			return ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.Toolbar_ExportTo);
		}
		/// <summary>
		/// Only the four filter and search-panel button types convert; for any other value
		/// ConvertCommandColumnButtonType throws ArgumentException before the base overload is
		/// reached. The converted value is passed with false to the base overload, and the method
		/// is virtual, so a subclass can handle other types.
		/// </summary>
		protected internal virtual string GetCommandButtonText(TreeListCommandColumnButtonType buttonType) {
			return GetCommandButtonText(ConvertCommandColumnButtonType(buttonType), false);
		}
		/// <summary>
		/// Maps each of the four filter and search-panel tree-list button types to the grid member
		/// of the same name.
		/// </summary>
		protected internal GridCommandButtonType ConvertCommandColumnButtonType(TreeListCommandColumnButtonType buttonType) {
			switch(buttonType) {
				case TreeListCommandColumnButtonType.ApplySearchPanelFilter:
					return GridCommandButtonType.ApplySearchPanelFilter;
				case TreeListCommandColumnButtonType.ClearSearchPanelFilter:
					return GridCommandButtonType.ClearSearchPanelFilter;
				case TreeListCommandColumnButtonType.ApplyFilter:
					return GridCommandButtonType.ApplyFilter;
				case TreeListCommandColumnButtonType.ClearFilter:
					return GridCommandButtonType.ClearFilter;
				// Every other button type throws an ArgumentException with no message or parameter
				// name.
				default:
					throw new ArgumentException();
			}
		}
		/// <summary>
		/// Copies the base text settings first and then, when the source is also a
		/// TreeListSettingsText, each keyed command, confirm and toolbar text through the getters
		/// and setters. Because the getters are used, each value copied is whatever the source
		/// getter returns with its default, not only what was explicitly set. Caption, footer,
		/// loading panel text and the two forwarded filter texts are not in the list.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			// For a source of any other type, as yields null and only base.Assign has effect.
			TreeListSettingsText src = source as TreeListSettingsText;
			if(src != null) {
				CommandCancel = src.CommandCancel;
				CommandDelete = src.CommandDelete;
				CommandEdit = src.CommandEdit;
				CommandNew = src.CommandNew;
				CommandUpdate = src.CommandUpdate;
				ConfirmDelete = src.ConfirmDelete;
				CommandRecover = src.CommandRecover;
				RecursiveDeleteError = src.RecursiveDeleteError;
				ToolbarFullExpand = src.ToolbarFullExpand;
				ToolbarFullCollapse = src.ToolbarFullCollapse;
				ToolbarClearSorting = src.ToolbarClearSorting;
				ToolbarShowCustomizationWindow = src.ToolbarShowCustomizationWindow;
				ToolbarExpandNode = src.ToolbarExpandNode;
				ToolbarCollapseNode = src.ToolbarCollapseNode;
				ToolbarRefresh = src.ToolbarRefresh;
				ToolbarNewRoot = src.ToolbarNewRoot;
				ToolbarNew = src.ToolbarNew;
				ToolbarEdit = src.ToolbarEdit;
				ToolbarDelete = src.ToolbarDelete;
				ToolbarShowFooter = src.ToolbarShowFooter;
				ToolbarShowFilterRow = src.ToolbarShowFilterRow;
				ToolbarShowFilterRowMenu = src.ToolbarShowFilterRowMenu;
				ToolbarClearFilter = src.ToolbarClearFilter;
				ToolbarUpdate = src.ToolbarUpdate;
				ToolbarCancel = src.ToolbarCancel;
				ToolbarExportTo = src.ToolbarExportTo;
				ConfirmOnLosingBatchChanges = src.ConfirmOnLosingBatchChanges;
			}
		}
	}
}
