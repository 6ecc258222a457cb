/*
 * Holds the CSS class names that the Bootstrap grid view puts on its table, rows, command cells
 * and icons, each kept under a string key. Each public string property reads and writes one key
 * through GetCssClass and SetCssClass, which are inherited from BootstrapGridCssClasses. Three
 * overrides add to the base class's registries, each calling the base version first.
 * PopulateDefaultCssClasses adds fixed class names and Bootstrap icon classes as defaults,
 * PopulateCssClassesList names every key the properties here use, and PopulateClientCssClasses
 * maps short client keys to render-time values. The key strings tie these pieces together, and the
 * toolbar icon properties use keys beginning with "CT" rather than their own names.
 */
using System.Collections.Generic;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Extends the shared grid CSS class store with row, command column and icon keys for the grid
    /// view. All storage and lookup go through the base class, so this class only chooses keys and
    /// default values.
    /// </summary>
    public class BootstrapGridViewCssClasses : BootstrapGridCssClasses {
        /// <summary>
        /// These public constants are compile-time values, so C# copies them into any assembly that
        /// references them; changing one requires recompiling those callers. Only some of them are
        /// used in this class's defaults: the control class, edit form, filter row, preview row,
        /// footer row, group row, group footer row and edit row.
        /// </summary>
        public const string
            GridViewSystemCssClass = "dxbs-gridview",
            GridViewWrappedPanelSystemCssClass = "dxbs-sg-wrapped",
            GridViewCheckBoxSystemCssClass = "dxbs-data-cb",
            GridViewCommandCellSystemCssClass = "dxbs-cmd-cell",
            GridViewCommandCheckBoxSystemCssClass = "dxbs-cmd-cb",
            GridViewSearchPanelSystemCssClass = "dxbs-search-panel",
            GridViewGroupPanelSystemCssClass = "dxbs-group-panel",
            GridViewPanelHeaderSystemCssClass = "dxbs-th",
            GridViewHeaderIndentSystemCssClass = "dxbs-header-indent",
            GridViewEmptyHeaderSystemCssClass = "dxbs-empty-header",
            GridViewGroupRowSystemCssClass = "dxbs-group-row",
            GridViewGroupBtnCellSystemCssClass = "dxbs-group-btn-cell",
            GridViewMasterDetailButtonCellSystemCssClass = "dxbs-md-btn-cell",
            GridViewExpandedSystemCssClass = "dxbs-expanded",
            GridViewGroupFooterRowSystemCssClass = "dxbs-groupf",
            GridViewGroupExpandButtonSystemCssClass = "dxbs-expcol-button",
            GridViewIndentCellSystemCssClass = "dxbs-indent-cell",
            GridViewFooterRowSystemCssClass = "dxbs-footer-row",
            GridViewEditRowSystemCssClass = "dxbs-edit-row",
            GridViewEditFormSystemCssClass = "dxbs-editform",
            GridViewFilterRowSystemCssClass = "dxbs-filter-row",
            GridViewPreviewRowSystemCssClass = "dxbs-preview-row",
            GridViewEmptyDataRowSystemCssClass = "dxbs-empty-data-row",
            GridViewAdaptivePanelSystemCssClass = "dxbs-ap",
            GridViewFixedTableSystemCssClass = "dxbs-fixed",
            GridViewChromeHeaderContainerCssClass = "dxbs-fixed-header-content",
            GridViewCustomizationDialogHeaderSystemCssClass = "dxbs-cd-header",
            GridViewCustomizationDialogContentSystemCssClass = "dxbs-cd-content",
            GridViewCustomizationDialogDragAreaSystemCssClass = "dxbs-cd-drag-area",
            GridViewCustomizationDialogListAreaSystemCssClass = "dxbs-cd-list-area",
            GridViewCustomizationDialogColumnItemSystemCssClass = "dxbs-cd-column-item",
            GridViewCustomizationDialogFilterItemSystemCssClass = "dxbs-cd-filter-item",
            GridViewCustomizationDialogButtonSystemCssClass = "dxbs-cd-btn",
            GridViewCustomizationDialogToggleSystemCssClass = "dxbs-cd-toggle";

        /// <summary>
        /// Passes the owning control straight to the base class; this class keeps no state of its
        /// own beyond what the base stores under each key.
        /// </summary>
        public BootstrapGridViewCssClasses(ASPxWebControl control) : base(control) { }

        /// <summary>
        /// Stored under key "Table". No default is added for this key in PopulateDefaultCssClasses,
        /// and it is listed in PopulateCssClassesList.
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to the table element.")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        public string Table {
            get { return this.GetCssClass("Table"); }
            set { this.SetCssClass("Table", value); }
        }
        /// <summary>
        /// Stored under key "Row". Like "Table", it gets no default here and appears in the class
        /// list.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to a row element.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        public string Row {
            get { return this.GetCssClass("Row"); }
            set { this.SetCssClass("Row", value); }
        }
        /// <summary>
        /// Stored under key "CommandColumn", with no default added by this class.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to a Command Column element.")]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.AutoFormatEnable]
        public string CommandColumn {
            get { return this.GetCssClass("CommandColumn"); }
            set { this.SetCssClass("CommandColumn", value); }
        }
        /// <summary>
        /// Stored under key "CommandColumnItem", which is separate from "CommandColumn"; neither
        /// key gets a default here.
        /// </summary>
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to a command column item element.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        public string CommandColumnItem {
            get { return this.GetCssClass("CommandColumnItem"); }
            set { this.SetCssClass("CommandColumnItem", value); }
        }
        /// <summary>
        /// Key "EditForm" gets GridViewEditFormSystemCssClass as its default in
        /// PopulateDefaultCssClasses. The DefaultValue attribute of "" is what designers and
        /// serializers compare against, and it is separate from that dictionary default.
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to the Edit Form element.")]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.AutoFormatEnable]
        public string EditForm {
            get { return this.GetCssClass("EditForm"); }
            set { this.SetCssClass("EditForm", value); }
        }
        /// <summary>
        /// Key "FilterRow" gets GridViewFilterRowSystemCssClass as its default.
        /// </summary>
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to the Filter Row element.")]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        public string FilterRow {
            get { return this.GetCssClass("FilterRow"); }
            set { this.SetCssClass("FilterRow", value); }
        }
        /// <summary>
        /// Key "FooterRow" gets GridViewFooterRowSystemCssClass as its default. It is a different
        /// key from "GroupFooterRow".
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to a footer row element.")]
        public string FooterRow {
            get { return this.GetCssClass("FooterRow"); }
            set { this.SetCssClass("FooterRow", value); }
        }
        /// <summary>
        /// Key "GroupRow" gets GridViewGroupRowSystemCssClass as its default.
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to a group row element.")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        public string GroupRow {
            get { return this.GetCssClass("GroupRow"); }
            set { this.SetCssClass("GroupRow", value); }
        }
        /// <summary>
        /// Key "GroupFooterRow" gets GridViewGroupFooterRowSystemCssClass as its default.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to a group footer row element.")]
        public string GroupFooterRow {
            get { return this.GetCssClass("GroupFooterRow"); }
            set { this.SetCssClass("GroupFooterRow", value); }
        }
        /// <summary>
        /// Stored under key "HeaderRow", with no default added by this class.
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to the header row element.")]
        public string HeaderRow {
            get { return this.GetCssClass("HeaderRow"); }
            set { this.SetCssClass("HeaderRow", value); }
        }
        /// <summary>
        /// The property name and the key "InlineEditRow" match, but its default comes from
        /// GridViewEditRowSystemCssClass, whose constant name differs. Keep the key string in step
        /// with the default and list entries if the property is renamed.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to an edit row element.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        public string InlineEditRow {
            get { return this.GetCssClass("InlineEditRow"); }
            set { this.SetCssClass("InlineEditRow", value); }
        }
        /// <summary>
        /// Key "PreviewRow" gets GridViewPreviewRowSystemCssClass as its default.
        /// </summary>
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to a preview row element.")]
        public string PreviewRow {
            get { return this.GetCssClass("PreviewRow"); }
            set { this.SetCssClass("PreviewRow", value); }
        }
        /// <summary>
        /// Stored under key "SelectedRow", which gets no default here. PopulateClientCssClasses
        /// sends this key's render value to the client under "sr".
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to a selected row element.")]
        public string SelectedRow {
            get { return this.GetCssClass("SelectedRow"); }
            set { this.SetCssClass("SelectedRow", value); }
        }
        /// <summary>
        /// Stored under key "FocusedRow", which gets no default here. Its render value goes to the
        /// client under "fr".
        /// </summary>
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("Gets or sets the name of a CSS class applied to the currently focused row element.")]
        public string FocusedRow {
            get { return this.GetCssClass("FocusedRow"); }
            set { this.SetCssClass("FocusedRow", value); }
        }
        /// <summary>
        /// Key "IconExpandButton" defaults to the AngleRight Bootstrap icon class, and its collapse
        /// counterpart defaults to AngleDown.
        /// </summary>
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.Description("The CSS class of an icon displayed by an Expand Group button.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        public string IconExpandButton {
            get { return this.GetCssClass("IconExpandButton"); }
            set { this.SetCssClass("IconExpandButton", value); }
        }
        /// <summary>
        /// Key "IconCollapseButton" defaults to the AngleDown icon class.
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.Description("The CSS class of an icon displayed by a Collapse Group button.")]
        public string IconCollapseButton {
            get { return this.GetCssClass("IconCollapseButton"); }
            set { this.SetCssClass("IconCollapseButton", value); }
        }
        /// <summary>
        /// Key "IconDragAndDropArrowDown" defaults to the ArrowDown icon class. It is one of four
        /// drag arrow keys passed to the client through GetIconCssClassForRender.
        /// </summary>
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Description("The CSS class of an image displayed at the column header's bottom when it is dragged by an end-user.")]
        [System.ComponentModel.DefaultValue("")]
        public string IconDragAndDropArrowDown {
            get { return this.GetCssClass("IconDragAndDropArrowDown"); }
            set { this.SetCssClass("IconDragAndDropArrowDown", value); }
        }
        /// <summary>
        /// Key "IconDragAndDropArrowUp" defaults to the ArrowUp icon class and is sent to the
        /// client with the other drag arrows.
        /// </summary>
        [System.ComponentModel.Description("The CSS class of an image displayed at the column header's top when it is dragged by an end-user.")]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.AutoFormatEnable]
        public string IconDragAndDropArrowUp {
            get { return this.GetCssClass("IconDragAndDropArrowUp"); }
            set { this.SetCssClass("IconDragAndDropArrowUp", value); }
        }
        /// <summary>
        /// Key "IconDragAndDropArrowLeft" has no icon of its own. Its default is the ArrowDown
        /// class with " rotated" appended, so an arrow-down class X yields the two-class value "X
        /// rotated".
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.Description("")]
        [System.ComponentModel.NotifyParentProperty(true)]
        public string IconDragAndDropArrowLeft {
            get { return this.GetCssClass("IconDragAndDropArrowLeft"); }
            set { this.SetCssClass("IconDragAndDropArrowLeft", value); }
        }
        /// <summary>
        /// Key "IconDragAndDropArrowRight" defaults to the ArrowUp class plus " rotated", which
        /// mirrors how the left arrow is built from the down arrow.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.Description("")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        public string IconDragAndDropArrowRight {
            get { return this.GetCssClass("IconDragAndDropArrowRight"); }
            set { this.SetCssClass("IconDragAndDropArrowRight", value); }
        }
        /// <summary>
        /// Key "IconDetailExpandButton" defaults to the Plus icon class. This key is separate from
        /// the group expand icon, which uses AngleRight.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.Description("The CSS class of an icon displayed by an Expand Detail button.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        public string IconDetailExpandButton {
            get { return this.GetCssClass("IconDetailExpandButton"); }
            set { this.SetCssClass("IconDetailExpandButton", value); }
        }
        /// <summary>
        /// Key "IconDetailCollapseButton" defaults to the Minus icon class.
        /// </summary>
        [System.ComponentModel.Description("The CSS class of an icon displayed by a Collapse Detail button.")]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        public string IconDetailCollapseButton {
            get { return this.GetCssClass("IconDetailCollapseButton"); }
            set { this.SetCssClass("IconDetailCollapseButton", value); }
        }
        /// <summary>
        /// Key "IconHideAdaptiveDetailButton" defaults to the Remove icon class. The customization
        /// dialog's close, remove and clear-filter keys share that same default.
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("The CSS class of an icon displayed by the Hide Adaptive Detail button.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.AutoFormatEnable]
        public string IconHideAdaptiveDetailButton {
            get { return this.GetCssClass("IconHideAdaptiveDetailButton"); }
            set { this.SetCssClass("IconHideAdaptiveDetailButton", value); }
        }
        /// <summary>
        /// Key "IconShowAdaptiveDetailButton" defaults to the Ellipsis icon class.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.Description("The CSS class of an icon displayed by the Show Adaptive Detail button.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        public string IconShowAdaptiveDetailButton {
            get { return this.GetCssClass("IconShowAdaptiveDetailButton"); }
            set { this.SetCssClass("IconShowAdaptiveDetailButton", value); }
        }
        /// <summary>
        /// Key "IconFilterRowButton" defaults to the Filter icon class. It is distinct from the
        /// "CTShowFilterRow" toolbar key, which has no default here.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Description("The CSS class of an icon displayed within a filter button.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        public string IconFilterRowButton {
            get { return this.GetCssClass("IconFilterRowButton"); }
            set { this.SetCssClass("IconFilterRowButton", value); }
        }
        /// <summary>
        /// Key "IconParentGroupRows" defaults to the List icon class, the same default given to the
        /// "CTFullExpand" toolbar key.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.Description("The CSS class of an icon used to indicate which group the data row belongs to.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        public string IconParentGroupRows {
            get { return this.GetCssClass("IconParentGroupRows"); }
            set { this.SetCssClass("IconParentGroupRows", value); }
        }
        /// <summary>
        /// Key "IconCustomizationDialogApply" defaults to the Check icon class. Other customization
        /// dialog keys, such as Drag, Remove, Expand and Checked, get defaults and list entries
        /// here but have no property in this class.
        /// </summary>
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.Description("The CSS class of an icon displayed by the Customization Dialog's Apply button.")]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        public string IconCustomizationDialogApply {
            get { return this.GetCssClass("IconCustomizationDialogApply"); }
            set { this.SetCssClass("IconCustomizationDialogApply", value); }
        }
        /// <summary>
        /// Key "IconCustomizationDialogClose" defaults to the Remove icon class.
        /// </summary>
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("The CSS class of an icon displayed by the Customization Dialog's Close button.")]
        public string IconCustomizationDialogClose {
            get { return this.GetCssClass("IconCustomizationDialogClose"); }
            set { this.SetCssClass("IconCustomizationDialogClose", value); }
        }
        /// <summary>
        /// From here on, the toolbar icon properties use "CT"-prefixed keys instead of their own
        /// names. This one maps to "CTFullExpand", which defaults to the List icon class.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Expand All toolbar item.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        public string IconToolbarFullExpand {
            get { return this.GetCssClass("CTFullExpand"); }
            set { this.SetCssClass("CTFullExpand", value); }
        }
        /// <summary>
        /// Maps to key "CTFullCollapse", which gets no default in this class even though
        /// "CTFullExpand" does.
        /// </summary>
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Collapse All toolbar item.")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        public string IconToolbarFullCollapse {
            get { return this.GetCssClass("CTFullCollapse"); }
            set { this.SetCssClass("CTFullCollapse", value); }
        }
        /// <summary>
        /// Maps to key "CTShowFilterRow", which has no default here.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Filter Row toolbar item.")]
        [System.ComponentModel.DefaultValue("")]
        public string IconToolbarShowFilterRow {
            get { return this.GetCssClass("CTShowFilterRow"); }
            set { this.SetCssClass("CTShowFilterRow", value); }
        }
        /// <summary>
        /// Maps to key "CTShowFilterRowMenu", which has no default here.
        /// </summary>
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Filter Row Menu toolbar item.")]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.AutoFormatEnable]
        public string IconToolbarShowFilterRowMenu {
            get { return this.GetCssClass("CTShowFilterRowMenu"); }
            set { this.SetCssClass("CTShowFilterRowMenu", value); }
        }
        /// <summary>
        /// Maps to key "CTClearGrouping", which has no default here.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Clear Grouping toolbar item.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        public string IconToolbarClearGrouping {
            get { return this.GetCssClass("CTClearGrouping"); }
            set { this.SetCssClass("CTClearGrouping", value); }
        }
        /// <summary>
        /// Maps to key "CTShowGroupPanel", which has no default here.
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Group Panel toolbar item.")]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.AutoFormatEnable]
        public string IconToolbarShowGroupPanel {
            get { return this.GetCssClass("CTShowGroupPanel"); }
            set { this.SetCssClass("CTShowGroupPanel", value); }
        }
        /// <summary>
        /// Maps to key "CTExpandRow", which defaults to the SquareDown icon class, the same default
        /// as "CTExpandDetailRow".
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Expand toolbar item.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        public string IconToolbarExpandRow {
            get { return this.GetCssClass("CTExpandRow"); }
            set { this.SetCssClass("CTExpandRow", value); }
        }
        /// <summary>
        /// Maps to key "CTCollapseRow", which defaults to the SquareUp icon class, shared with
        /// "CTCollapseDetailRow".
        /// </summary>
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Collapse toolbar item.")]
        [System.ComponentModel.NotifyParentProperty(true)]
        public string IconToolbarCollapseRow {
            get { return this.GetCssClass("CTCollapseRow"); }
            set { this.SetCssClass("CTCollapseRow", value); }
        }
        /// <summary>
        /// Maps to key "CTExpandDetailRow", which defaults to SquareDown.
        /// </summary>
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Expand Detail toolbar item.")]
        public string IconToolbarExpandDetailRow {
            get { return this.GetCssClass("CTExpandDetailRow"); }
            set { this.SetCssClass("CTExpandDetailRow", value); }
        }
        /// <summary>
        /// Maps to key "CTCollapseDetailRow", which defaults to SquareUp.
        /// </summary>
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Collapse Detail toolbar item.")]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.NotifyParentProperty(true)]
        public string IconToolbarCollapseDetailRow {
            get { return this.GetCssClass("CTCollapseDetailRow"); }
            set { this.SetCssClass("CTCollapseDetailRow", value); }
        }
        /// <summary>
        /// Maps to key "CTShowFooter", which has no default here.
        /// </summary>
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Footer toolbar item.")]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        public string IconToolbarShowFooter {
            get { return this.GetCssClass("CTShowFooter"); }
            set { this.SetCssClass("CTShowFooter", value); }
        }
        /// <summary>
        /// The key here is the shortened "CTShowCustDialog", not the property name. It defaults to
        /// the Gear icon class.
        /// </summary>
        [System.ComponentModel.AutoFormatEnable]
        [System.ComponentModel.Localizable(false)]
        [System.ComponentModel.NotifyParentProperty(true)]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Description("The CSS class of an icon displayed within the Customization Dialog toolbar item.")]
        public string IconToolbarShowCustomizationDialog {
            get { return this.GetCssClass("CTShowCustDialog"); }
            set { this.SetCssClass("CTShowCustDialog", value); }
        }

        /// <summary>
        /// Fills the default class table that the properties' keys refer to. Dictionary.Add throws
        /// ArgumentException on a duplicate key, so every key added here must be new to both this
        /// method and the base method.
        /// </summary>
        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            // The base defaults must be in place first. If a key added below were already
            // registered by the base, the Add call would throw instead of overriding it.
            base.PopulateDefaultCssClasses(cssClasses);
            // ControlCssClassKey is a base-class key, and here it gets the grid view's own system
            // class as its default. This is the one default added here whose key is not in this
            // class's PopulateCssClassesList.
            cssClasses.Add(ControlCssClassKey, GridViewSystemCssClass);

            // These row and form defaults come from the constants above. Their keys match the
            // matching property keys exactly, including "InlineEditRow" paired with the edit row
            // constant.
            cssClasses.Add("EditForm", GridViewEditFormSystemCssClass);
            cssClasses.Add("FilterRow", GridViewFilterRowSystemCssClass);
            cssClasses.Add("PreviewRow", GridViewPreviewRowSystemCssClass);
            cssClasses.Add("FooterRow", GridViewFooterRowSystemCssClass);
            cssClasses.Add("GroupRow", GridViewGroupRowSystemCssClass);
            cssClasses.Add("GroupFooterRow", GridViewGroupFooterRowSystemCssClass);
            cssClasses.Add("InlineEditRow", GridViewEditRowSystemCssClass);

            // Icon defaults are built by BootstrapIconCssClasses.GetCssClass from a BootstrapIcon
            // value. To change an icon, change the enum member here; the property stays the same.
            cssClasses.Add("IconExpandButton", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleRight));
            cssClasses.Add("IconCollapseButton", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleDown));
            cssClasses.Add("IconDragAndDropArrowDown", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.ArrowDown));
            cssClasses.Add("IconDragAndDropArrowUp", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.ArrowUp));
            // The left and right drag arrows reuse the down and up icons with an extra " rotated"
            // class, separated by a space so the result stays a valid class list.
            cssClasses.Add("IconDragAndDropArrowLeft", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.ArrowDown) + " rotated");
            cssClasses.Add("IconDragAndDropArrowRight", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.ArrowUp) + " rotated");
            cssClasses.Add("IconDetailExpandButton", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Plus));
            cssClasses.Add("IconDetailCollapseButton", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Minus));
            cssClasses.Add("IconHideAdaptiveDetailButton", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Remove));
            cssClasses.Add("IconShowAdaptiveDetailButton", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Ellipsis));
            cssClasses.Add("IconFilterRowButton", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Filter));
            cssClasses.Add("IconParentGroupRows", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.List));
            cssClasses.Add("IconCustomizationDialogApply", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Check));
            cssClasses.Add("IconCustomizationDialogClose", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Remove));
            // These customization dialog keys (Drag through Unchecked) get defaults and list
            // entries, but this class exposes no properties for them.
            cssClasses.Add("IconCustomizationDialogDrag", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Hamburger));
            cssClasses.Add("IconCustomizationDialogRemove", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Remove));
            cssClasses.Add("IconCustomizationDialogClearFilter", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Remove));
            cssClasses.Add("IconCustomizationDialogExpand", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.TriangleBottom));
            cssClasses.Add("IconCustomizationDialogCollapse", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.TriangleTop));
            cssClasses.Add("IconCustomizationDialogChecked", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Checked));
            cssClasses.Add("IconCustomizationDialogUnchecked", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Unchecked));
            // Toolbar defaults use the same "CT" keys that the IconToolbar properties read and
            // write. Only six toolbar keys get a default here.
            cssClasses.Add("CTFullExpand", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.List));
            cssClasses.Add("CTShowCustDialog", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Gear));
            cssClasses.Add("CTExpandDetailRow", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.SquareDown));
            // Expand row and expand detail row share SquareDown, and the two collapse keys below
            // share SquareUp.
            cssClasses.Add("CTExpandRow", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.SquareDown));
            cssClasses.Add("CTCollapseDetailRow", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.SquareUp));
            cssClasses.Add("CTCollapseRow", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.SquareUp));
        }
        /// <summary>
        /// Adds this class's keys to the base list after the base's own entries. It covers every
        /// key that a property here uses and every key given a default above, apart from
        /// ControlCssClassKey.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            // "CTShowCustomizationWindow" and "CTShowFilterEditor" appear in this list but have
            // neither a property nor a default in this class. Any new property key should be added
            // here alongside its default.
            list.AddRange(new List<string>() {
                "Table", "Row", "CommandColumn", "CommandColumnItem",
                "EditForm", "FilterRow", "FooterRow", "GroupRow", "GroupFooterRow", "HeaderRow",
                "InlineEditRow", "PreviewRow", "SelectedRow",

                "IconExpandButton", "IconCollapseButton", "IconDetailExpandButton", "IconDetailCollapseButton",
                "IconHideAdaptiveDetailButton", "IconShowAdaptiveDetailButton", "IconFilterRowButton", "IconParentGroupRows",
                "IconDragAndDropArrowDown", "IconDragAndDropArrowUp", "IconDragAndDropArrowLeft", "IconDragAndDropArrowRight", "FocusedRow",
                "IconCustomizationDialogApply", "IconCustomizationDialogClose", "IconCustomizationDialogDrag",
                "IconCustomizationDialogRemove", "IconCustomizationDialogClearFilter", "IconCustomizationDialogExpand", "IconCustomizationDialogCollapse",
                "IconCustomizationDialogChecked", "IconCustomizationDialogUnchecked",
                "CTClearGrouping", "CTCollapseDetailRow", "CTCollapseRow", "CTExpandDetailRow", "CTExpandRow", "CTFullCollapse", "CTFullExpand", "CTShowCustDialog",
                "CTShowCustomizationWindow", "CTShowFilterEditor", "CTShowFilterRowMenu", "CTShowFilterRow", "CTShowFooter", "CTShowGroupPanel"
            });
        }
        /// <summary>
        /// Extends the base client dictionary with short keys mapped to render-time class values.
        /// Dictionary.Add throws if the base already used one of these short keys.
        /// </summary>
        protected override void PopulateClientCssClasses(Dictionary<string, string> dictionary) {
            base.PopulateClientCssClasses(dictionary);
            // Icon keys go through GetIconCssClassForRender, including "IconErrorItem", which this
            // class neither exposes nor gives a default. The four drag arrow keys follow the same
            // path.
            dictionary.Add("iei", GetIconCssClassForRender("IconErrorItem"));
            dictionary.Add("idadad", GetIconCssClassForRender("IconDragAndDropArrowDown"));
            dictionary.Add("idadau", GetIconCssClassForRender("IconDragAndDropArrowUp"));
            dictionary.Add("idadal", GetIconCssClassForRender("IconDragAndDropArrowLeft"));
            dictionary.Add("idadar", GetIconCssClassForRender("IconDragAndDropArrowRight"));
            // The selected and focused row keys are plain class keys, so they go through
            // GetCssClassForRender rather than the icon variant.
            dictionary.Add("sr", GetCssClassForRender("SelectedRow"));
            dictionary.Add("fr", GetCssClassForRender("FocusedRow"));
        }
    }
}
