/*
 * Supplies CSS class names for parts of a Bootstrap grid: panel heading and body regions, header
 * and error icons, and toolbar command icons. Each property reads and writes its value through
 * GetCssClass and SetCssClass under a string key. Several toolbar properties use keys that differ
 * from their names, such as IconToolbarNew, which is stored under CTNewRow.
 * PopulateDefaultCssClasses adds Bootstrap icon classes for ten of the keys, and
 * PopulateCssClassesList adds all sixteen keys to the base list. Renaming a key means changing it
 * in the property, in the key list and, where one exists, in the defaults.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Data;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridCssClasses : BootstrapCssClasses {
        public BootstrapGridCssClasses(ASPxWebControl control)
            : base(control) {
        }

        /// <summary>
        /// This class adds no default for the three panel keys; only the icon keys get defaults in
        /// PopulateDefaultCssClasses.
        /// </summary>
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to a panel's header."), Localizable(false)]
        public string PanelHeading {
            get { return GetCssClass("PanelHeading"); }
            set { SetCssClass("PanelHeading", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to a panel body's top."), Localizable(false)]
        public string PanelBodyTop {
            get { return GetCssClass("PanelBodyTop"); }
            set { SetCssClass("PanelBodyTop", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to a panel body's bottom."), Localizable(false)]
        public string PanelBodyBottom {
            get { return GetCssClass("PanelBodyBottom"); }
            set { SetCssClass("PanelBodyBottom", value); }
        }
        /// <summary>
        /// Unlike the toolbar icons, this property uses its own name as its key. Its default comes
        /// from BootstrapIcon.Error below.
        /// </summary>
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by an error item."), Localizable(false)]
        public string IconErrorItem {
            get { return GetCssClass("IconErrorItem"); }
            set { SetCssClass("IconErrorItem", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of a header filter button icon."), Localizable(false)]
        public string IconHeaderFilter {
            get { return GetCssClass("IconHeaderFilter"); }
            set { SetCssClass("IconHeaderFilter", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the header of a column sorted in the ascending order."), Localizable(false)]
        public string IconHeaderSortUp {
            get { return GetCssClass("IconHeaderSortUp"); }
            set { SetCssClass("IconHeaderSortUp", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the header of a column sorted in the descending order."), Localizable(false)]
        public string IconHeaderSortDown {
            get { return GetCssClass("IconHeaderSortDown"); }
            set { SetCssClass("IconHeaderSortDown", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed within the Clear Sorting toolbar item."), Localizable(false)]
        public string IconToolbarClearSorting {
            // The key here is CTClearSorting, not the property name. It appears in the key list
            // but gets no default from this class, unlike CTClearFilter.
            get { return GetCssClass("CTClearSorting"); }
            set { SetCssClass("CTClearSorting", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed within the Clear Filter toolbar item."), Localizable(false)]
        public string IconToolbarClearFilter {
            get { return GetCssClass("CTClearFilter"); }
            set { SetCssClass("CTClearFilter", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed within the Search Panel toolbar item."), Localizable(false)]
        public string IconToolbarShowSearchPanel {
            get { return GetCssClass("CTShowSearchPanel"); }
            set { SetCssClass("CTShowSearchPanel", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed within the New toolbar item."), Localizable(false)]
        public string IconToolbarNew {
            // Stored under CTNewRow, whose default below is the class for the Plus icon.
            get { return GetCssClass("CTNewRow"); }
            set { SetCssClass("CTNewRow", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed within the Edit toolbar item."), Localizable(false)]
        public string IconToolbarEdit {
            get { return GetCssClass("CTEditRow"); }
            set { SetCssClass("CTEditRow", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed within the Delete toolbar item."), Localizable(false)]
        public string IconToolbarDelete {
            get { return GetCssClass("CTDeleteRow"); }
            set { SetCssClass("CTDeleteRow", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed within the Update toolbar item."), Localizable(false)]
        public string IconToolbarUpdate {
            // CTUpdate, like CTCancel and CTClearSorting, has no icon default added in
            // PopulateDefaultCssClasses.
            get { return GetCssClass("CTUpdate"); }
            set { SetCssClass("CTUpdate", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed within the Cancel toolbar item."), Localizable(false)]
        public string IconToolbarCancel {
            get { return GetCssClass("CTCancel"); }
            set { SetCssClass("CTCancel", value); }
        }
        [AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
        Description("The CSS class of an icon displayed within the Refresh toolbar item."), Localizable(false)]
        public string IconToolbarRefresh {
            get { return GetCssClass("CTRefresh"); }
            set { SetCssClass("CTRefresh", value); }
        }
        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            // Base defaults are added first. Dictionary.Add throws ArgumentException on a key that
            // is already present, so this works only while the base adds none of these ten keys.
            base.PopulateDefaultCssClasses(cssClasses);
            // Each default maps a key to the CSS class that BootstrapIconCssClasses returns for a
            // BootstrapIcon value. Both IconHeaderFilter and CTClearFilter map to the Filter icon.
            cssClasses.Add("IconErrorItem", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Error));
            cssClasses.Add("IconHeaderFilter", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Filter));
            cssClasses.Add("IconHeaderSortUp", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.ArrowUp));
            cssClasses.Add("IconHeaderSortDown", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.ArrowDown));
            // Toolbar defaults use the CT keys, so CTDeleteRow, the key behind IconToolbarDelete,
            // gets the Remove icon's class.
            cssClasses.Add("CTDeleteRow", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Remove));
            cssClasses.Add("CTEditRow", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Edit));
            cssClasses.Add("CTClearFilter", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Filter));
            cssClasses.Add("CTShowSearchPanel", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Search));
            cssClasses.Add("CTNewRow", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Plus));
            cssClasses.Add("CTRefresh", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Refresh));
        }
        protected override void PopulateCssClassesList(List<string> list) {
            // Extends the base key list instead of replacing it. The sixteen keys match the
            // sixteen properties above one for one, listed by key string rather than by property
            // name.
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string>() { 
                "PanelHeading",
                "PanelBodyTop", 
                "PanelBodyBottom",
                "IconErrorItem",
                "IconHeaderFilter",
                "IconHeaderSortUp",
                "IconHeaderSortDown",
                "CTCancel",
                "CTClearFilter",
                "CTClearSorting",
                "CTDeleteRow",
                "CTEditRow",
                "CTNewRow",
                "CTRefresh",
                "CTShowSearchPanel",
                "CTUpdate"
                });
        }
    }
}
