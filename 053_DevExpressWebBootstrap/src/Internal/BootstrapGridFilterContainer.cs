/*
 * Builds the controls shown inside a grid column's header filter, either a list box of filter
 * values or a check box list of date-range periods. The abstract base takes the column and builds
 * a GridHeaderFilterHelper from it. It fills any list edit with one item per filter value and
 * preselects the values already active. The value container builds and fills its list box in
 * CreateControlHierarchy. The date-range container creates its list there but sets the column
 * count and fills the items later in PrepareControlHierarchy, so that step relies on the create
 * step having run first.
 */
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;
using System;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap.Internal {
    #region Filter By Value
    public abstract class BSGridFilterContainer : BSGridControlBase {
        public BSGridFilterContainer(IWebGridDataColumn column, bool includeFilteredOut)
            : base(column.Adapter.Grid.RenderHelper) {
            Column = column;
            HeaderFilterHelper = new GridHeaderFilterHelper(column, includeFilteredOut);
        }
        protected IWebGridDataColumn Column { get; private set; }
        protected GridHeaderFilterHelper HeaderFilterHelper { get; private set; }
        protected int ColumnGlobalIndex {
            get { return RenderHelper.ColumnHelper.GetColumnGlobalIndex(Column); }
        }

        /// <summary>
        /// Clearing first means a repeated call rebuilds the list instead of appending a second
        /// copy of each value. With no filter values the list ends up empty.
        /// </summary>
        protected virtual void PopulateFiltersListBoxItems(ASPxListEdit listEdit) {
            ListEditItemCollection items = listEdit.Items;
            items.Clear();
            foreach(FilterValue filterValue in HeaderFilterHelper.FilterValues) {
                items.Add(CreateItem(filterValue));
            }
        }
        /// <summary>
        /// The display text becomes the item text and HtmlValue becomes its value. Selected
        /// reflects whether the helper counts that value as part of the column's current filter.
        /// </summary>
        BootstrapListEditItem CreateItem(FilterValue filterValue) {
            var item = new BootstrapListEditItem(filterValue.DisplayText, filterValue.HtmlValue);
            item.Selected = HeaderFilterHelper.IsFilterValueActive(filterValue);
            return item;
        }
    }
    public class BSGridFilterByValueContainer : BSGridFilterContainer {
        public BSGridFilterByValueContainer(IWebGridDataColumn column, bool includeFilteredOut)
            : base(column, includeFilteredOut) {
        }
        protected bool IsCheckedList {
            get { return Column.Adapter.HeaderFilterMode == GridHeaderFilterMode.CheckedList; }
        }
        protected bool ShowListBoxFilterEditor {
            get {
                // Default visibility defers to the adapter's ShowHeaderFilterListBoxSearchUI flag.
                // Any other setting yields true only for Visible.
                if(Column.BaseAdapter.SettingsHeaderFilter.ListBoxSearchUISettings.Visibility == GridHeaderFilterListBoxSearchUIVisibility.Default) return Column.BaseAdapter.ShowHeaderFilterListBoxSearchUI;
                return Column.BaseAdapter.SettingsHeaderFilter.ListBoxSearchUISettings.Visibility == GridHeaderFilterListBoxSearchUIVisibility.Visible;
            }
        }
        protected BootstrapListBox ListBox { get; private set; }
        protected override void CreateControlHierarchy() {
            CreateListBox();
        }
        void CreateListBox() {
            ListBox = new BootstrapListBox();
            // The ID joins a fixed prefix with the column's global index, so a column at index 3
            // gets HFListBox3. The date-range container uses the same prefix.
            ListBox.ID = "HFListBox" + ColumnGlobalIndex;
            Controls.Add(ListBox);
            ListBox.ParentSkinOwner = Grid;
            ListBox.IsHeaderFilterList = true;
            ListBox.EnableClientSideAPI = true;
            ListBox.EncodeHtml = false;
            // Checked-list mode gives a check column plus a select-all entry captioned from the
            // grid's text settings. Every other mode allows a single selection.
            ListBox.SelectionMode = IsCheckedList ? ListEditSelectionMode.CheckColumn : ListEditSelectionMode.Single;
            if(IsCheckedList) {
                ListBox.EnableSelectAll = true;
                ListBox.SelectAllText = Grid.SettingsText.GetHeaderFilterSelectAll();
            }
            ListBox.CssClasses.Assign(CssClassesEditor);
            ListBox.FilteringSettings.Assign(Column.BaseAdapter.SettingsHeaderFilter.ListBoxSearchUISettings);
            // This is set after Assign, so the resolved visibility decides ShowSearchUI whatever
            // Assign brought over.
            ListBox.FilteringSettings.ShowSearchUI = ShowListBoxFilterEditor;
            PopulateFiltersListBoxItems(ListBox);
        }
    }

    public class BSGridFilterByDateRangeContainer : BSGridFilterContainer {
        public BSGridFilterByDateRangeContainer(IWebGridDataColumn column, bool includeFilteredOut)
            : base(column, includeFilteredOut) {
        }
        protected GridDataColumnHeaderFilterSettings SettingsHeaderFilter { get { return Column.Adapter.SettingsHeaderFilter; } }
        protected BootstrapCheckBoxList ListBox { get; private set; }

        protected override void CreateControlHierarchy() {
            ListBox = CreatePredefinedDateRangesListBox();
            Controls.Add(ListBox);
        }
        protected BootstrapCheckBoxList CreatePredefinedDateRangesListBox() {
            BootstrapCheckBoxList result = new BootstrapCheckBoxList();
            result.ID = "HFListBox" + ColumnGlobalIndex;
            // Two is only a starting value; PrepareListBoxHierarchy replaces it with the
            // configured period column count.
            result.RepeatColumns = 2;
            result.ParentSkinOwner = Grid;
            result.EnableClientSideAPI = true;
            result.EncodeHtml = false;

            return result;
        }
        protected override void PrepareControlHierarchy() {
            PrepareListBoxHierarchy();
        }
        void PrepareListBoxHierarchy() {
            ListBox.RepeatColumns = SettingsHeaderFilter.DateRangePeriodsSettings.RepeatColumns;
            PopulateFiltersListBoxItems(ListBox);
        }
    }
    #endregion
}
