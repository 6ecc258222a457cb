// Stand-in for the web-controls library's card view, grid setting groups and popup settings that fragment 053's Bootstrap classes derive from (written from 053's callers).
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>A grid that shows each record as a card; its columns are CardViewColumn objects.</summary>
    public partial class ASPxCardView : ASPxGridBase {
        public ASPxCardView() { }
    }

    /// <summary>A column of a card view: one field shown on each card.</summary>
    public partial class CardViewColumn : WebColumnBase {
        public CardViewColumn() { }
        /// <summary>The card view that holds this column (the owner of its collection), or null.</summary>
        public ASPxCardView CardView { get { return Collection != null ? Collection.Owner as ASPxCardView : null; } }
    }

    /// <summary>The client-side events of a card view.</summary>
    public partial class CardViewClientSideEvents : ClientSideEventsBase {
        public CardViewClientSideEvents() { }
        public CardViewClientSideEvents(IPropertiesOwner owner) : base(owner) { }
        public string CustomizationWindowCloseUp { get { return GetEventHandler("CustomizationWindowCloseUp"); } set { SetEventHandler("CustomizationWindowCloseUp", value); } }
    }

    /// <summary>A command button that the page defines on a card: its image and styles.</summary>
    public partial class CardViewCustomCommandButton : CollectionItem {
        readonly ImageProperties image = new ImageProperties();
        readonly ButtonControlStyles styles = new ButtonControlStyles(null);
        public CardViewCustomCommandButton() { }
        public string ID { get { return GetStringProperty("ID", string.Empty); } set { SetStringProperty("ID", string.Empty, value); } }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public ImageProperties Image { get { return image; } }
        public ButtonControlStyles Styles { get { return styles; } }
        /// <summary>
        /// In this stub, Assign copies the button's image but not its Styles, whereas the library's
        /// custom command button also copies its styles when assigned from another button.
        /// </summary>
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            CardViewCustomCommandButton button = source as CardViewCustomCommandButton;
            if(button != null) image.Assign(button.Image);
        }
    }
    public partial class CardViewCustomCommandButtonCollection : Collection {
        public CardViewCustomCommandButtonCollection(IWebControlObject owner) : base(owner) { }
    }

    /// <summary>How a card view lays its cards out in a flow: the number of cards on a page.</summary>
    public partial class CardViewFlowLayoutSettings : PropertiesBase {
        public CardViewFlowLayoutSettings(IPropertiesOwner owner) : base(owner) { }
        protected virtual int GetDefaultItemsPerPage() { return 20; }
        public int ItemsPerPage { get { return GetIntProperty("ItemsPerPage", GetDefaultItemsPerPage()); } set { SetIntProperty("ItemsPerPage", GetDefaultItemsPerPage(), value); Changed(); } }
    }

    /// <summary>Which data changes a card view allows; each default comes from the derived class.</summary>
    public partial class ASPxCardViewDataSecuritySettings : ASPxGridDataSecuritySettings, IGridDataSecuritySettings {
        public ASPxCardViewDataSecuritySettings(ASPxCardView grid) : base(grid) { }
        protected virtual bool GetDefaultAllowInsert() { return true; }
        protected virtual bool GetDefaultAllowEdit() { return true; }
        protected virtual bool GetDefaultAllowDelete() { return true; }
        public virtual bool AllowInsert { get { return GetBoolProperty("AllowInsert", GetDefaultAllowInsert()); } set { SetBoolProperty("AllowInsert", GetDefaultAllowInsert(), value); } }
        public virtual bool AllowEdit { get { return GetBoolProperty("AllowEdit", GetDefaultAllowEdit()); } set { SetBoolProperty("AllowEdit", GetDefaultAllowEdit(), value); } }
        public virtual bool AllowDelete { get { return GetBoolProperty("AllowDelete", GetDefaultAllowDelete()); } set { SetBoolProperty("AllowDelete", GetDefaultAllowDelete(), value); } }
        public DefaultBoolean AllowReadUnexposedColumnsFromClientApi { get { return GetDefaultBooleanProperty("AllowReadUnexposedColumnsFromClientApi", DefaultBoolean.Default); } set { SetDefaultBooleanProperty("AllowReadUnexposedColumnsFromClientApi", DefaultBoolean.Default, value); } }
        public DefaultBoolean AllowReadUnlistedFieldsFromClientApi { get { return GetDefaultBooleanProperty("AllowReadUnlistedFieldsFromClientApi", DefaultBoolean.Default); } set { SetDefaultBooleanProperty("AllowReadUnlistedFieldsFromClientApi", DefaultBoolean.Default, value); } }
    }

    /// <summary>A grid popup's frame: collapse, maximize and pin buttons and its shadow.</summary>
    public partial class GridPopupSettingsBase {
        public bool ShowCollapseButton { get { return GetBoolProperty("ShowCollapseButton", false); } set { SetBoolProperty("ShowCollapseButton", false, value); } }
        public bool ShowMaximizeButton { get { return GetBoolProperty("ShowMaximizeButton", false); } set { SetBoolProperty("ShowMaximizeButton", false, value); } }
        public bool ShowPinButton { get { return GetBoolProperty("ShowPinButton", false); } set { SetBoolProperty("ShowPinButton", false, value); } }
        public bool ShowShadow { get { return GetBoolProperty("ShowShadow", true); } set { SetBoolProperty("ShowShadow", true, value); } }
    }

    /// <summary>How a grid's popup adapts to a narrow window (the base of the edit-form popup's adaptivity).</summary>
    public partial class GridPopupControlAdaptivitySettings : PropertiesBase {
        public GridPopupControlAdaptivitySettings(IPropertiesOwner owner) : base(owner) { }
    }

    /// <summary>The edit form popup of a grid, with its adaptivity settings that the derived class makes.</summary>
    public partial class GridEditFormPopupSettings {
        GridPopupControlAdaptivitySettings settingsAdaptivity;
        protected virtual GridPopupControlAdaptivitySettings CreateAdaptivitySettings() { return new GridEditFormPopupControlAdaptivitySettings(Owner); }
        public GridPopupControlAdaptivitySettings SettingsAdaptivity { get { return settingsAdaptivity ?? (settingsAdaptivity = CreateAdaptivitySettings()); } }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            GridEditFormPopupSettings src = source as GridEditFormPopupSettings;
            if(src != null) SettingsAdaptivity.Assign(src.SettingsAdaptivity);
        }
    }

    public partial class CardViewHeaderFilterPopupSettings : GridHeaderFilterPopupSettings {
        public CardViewHeaderFilterPopupSettings(ASPxCardView grid) : base(grid) { }
    }
    public partial class CardViewEditFormPopupSettings : GridEditFormPopupSettings {
        public CardViewEditFormPopupSettings(ASPxCardView grid) : base(grid) { }
    }
    public partial class CardViewCustomizationWindowPopupSettings : GridCustomizationWindowPopupSettings {
        public CardViewCustomizationWindowPopupSettings(ASPxCardView grid) : base(grid) { }
    }
    public partial class CardViewFilterControlPopupSettings : GridFilterControlPopupSettings {
        public CardViewFilterControlPopupSettings(ASPxCardView grid) : base(grid) { }
    }
    public partial class GridViewHeaderFilterPopupSettings : GridHeaderFilterPopupSettings {
        public GridViewHeaderFilterPopupSettings(ASPxGridView grid) : base(grid) { }
    }
    public partial class GridViewEditFormPopupSettings : GridEditFormPopupSettings {
        public GridViewEditFormPopupSettings(ASPxGridView grid) : base(grid) { }
    }
    public partial class GridViewCustomizationWindowPopupSettings : GridCustomizationWindowPopupSettings {
        public GridViewCustomizationWindowPopupSettings(ASPxGridView grid) : base(grid) { }
    }
    public partial class GridViewFilterControlPopupSettings : GridFilterControlPopupSettings {
        public GridViewFilterControlPopupSettings(ASPxGridView grid) : base(grid) { }
    }

    /// <summary>The popups of a grid (customization window, filter control, header filter, edit form); the derived class makes the header filter and edit form settings.</summary>
    public abstract class GridPopupControlSettingsBase : ASPxGridPopupControlSettings {
        GridHeaderFilterPopupSettings headerFilter;
        GridEditFormPopupSettings editForm;
        protected GridPopupControlSettingsBase(IPropertiesOwner owner) : base(owner) { }
        protected abstract GridHeaderFilterPopupSettings CreateHeaderFilterPopupSettings();
        protected abstract GridEditFormPopupSettings CreateEditFormSettings();
        public GridHeaderFilterPopupSettings HeaderFilter { get { return headerFilter ?? (headerFilter = CreateHeaderFilterPopupSettings()); } }
        public GridEditFormPopupSettings EditForm { get { return editForm ?? (editForm = CreateEditFormSettings()); } }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            GridPopupControlSettingsBase src = source as GridPopupControlSettingsBase;
            if(src == null) return;
            HeaderFilter.Assign(src.HeaderFilter);
            EditForm.Assign(src.EditForm);
        }
    }
    public partial class ASPxGridViewPopupControlSettings : GridPopupControlSettingsBase {
        GridViewCustomizationWindowPopupSettings customizationWindow;
        GridViewFilterControlPopupSettings filterControl;
        public ASPxGridViewPopupControlSettings(ASPxGridView grid) : base(grid) { Grid = grid; }
        protected ASPxGridView Grid { get; private set; }
        public GridViewCustomizationWindowPopupSettings CustomizationWindow { get { return customizationWindow ?? (customizationWindow = new GridViewCustomizationWindowPopupSettings(Grid)); } }
        public GridViewFilterControlPopupSettings FilterControl { get { return filterControl ?? (filterControl = new GridViewFilterControlPopupSettings(Grid)); } }
        protected override GridHeaderFilterPopupSettings CreateHeaderFilterPopupSettings() { return new GridViewHeaderFilterPopupSettings(Grid); }
        protected override GridEditFormPopupSettings CreateEditFormSettings() { return new GridViewEditFormPopupSettings(Grid); }
    }
    public partial class ASPxCardViewPopupControlSettings : GridPopupControlSettingsBase {
        CardViewCustomizationWindowPopupSettings customizationWindow;
        CardViewFilterControlPopupSettings filterControl;
        public ASPxCardViewPopupControlSettings(ASPxCardView grid) : base(grid) { Grid = grid; }
        protected ASPxCardView Grid { get; private set; }
        public CardViewCustomizationWindowPopupSettings CustomizationWindow { get { return customizationWindow ?? (customizationWindow = new CardViewCustomizationWindowPopupSettings(Grid)); } }
        public CardViewFilterControlPopupSettings FilterControl { get { return filterControl ?? (filterControl = new CardViewFilterControlPopupSettings(Grid)); } }
        protected override GridHeaderFilterPopupSettings CreateHeaderFilterPopupSettings() { return new CardViewHeaderFilterPopupSettings(Grid); }
        protected override GridEditFormPopupSettings CreateEditFormSettings() { return new CardViewEditFormPopupSettings(Grid); }
    }

    /// <summary>How a grid command button is drawn.</summary>
    public enum GridCommandButtonRenderMode { Default, Link, Image, Button }

    /// <summary>A command button's look with its render mode; the derived class gives the default mode.</summary>
    public partial class GridCommandButtonSettings : GridCommandButtonSettingsBase {
        public GridCommandButtonSettings(IPropertiesOwner owner) : base(owner) { }
        protected virtual GridCommandButtonRenderMode DefaultButtonRenderMode { get { return GridCommandButtonRenderMode.Default; } }
        public GridCommandButtonRenderMode RenderMode { get { return GetEnumProperty("RenderMode", DefaultButtonRenderMode); } set { SetEnumProperty("RenderMode", DefaultButtonRenderMode, value); } }
    }

    /// <summary>The command buttons of a grid, one settings object per kind; the derived class makes them.</summary>
    public partial class ASPxGridViewCommandButtonSettings : ASPxGridCommandButtonSettings {
        GridCommandButtonSettings newButton, updateButton, cancelButton, editButton, deleteButton, selectButton, recoverButton, applyFilterButton, clearFilterButton;
        GridCommandButtonSettings searchPanelApplyButton, searchPanelClearButton, hideAdaptiveDetailButton, showAdaptiveDetailButton;
        GridViewCustomizationDialogCommandButtonSettings customizationDialogApplyButton, customizationDialogCloseButton;
        public ASPxGridViewCommandButtonSettings(ASPxGridView grid) : base(grid) { Grid = grid; }
        protected ASPxGridView Grid { get; private set; }
        protected virtual GridCommandButtonSettings CreateButtonSettings() { return new GridCommandButtonSettings(Grid); }
        protected virtual GridCommandButtonSettings CreateSearchPanelButtonSettings() { return new GridCommandButtonSettings(Grid); }
        protected virtual GridCommandButtonSettings CreateAdaptiveButtonSettings() { return new GridCommandButtonSettings(Grid); }
        protected virtual GridViewCustomizationDialogCommandButtonSettings CreateCustomizationDialogButtonSettings() { return new GridViewCustomizationDialogCommandButtonSettings(Grid); }
        public GridCommandButtonSettings NewButton { get { return newButton ?? (newButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings UpdateButton { get { return updateButton ?? (updateButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings CancelButton { get { return cancelButton ?? (cancelButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings EditButton { get { return editButton ?? (editButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings DeleteButton { get { return deleteButton ?? (deleteButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings SelectButton { get { return selectButton ?? (selectButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings RecoverButton { get { return recoverButton ?? (recoverButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings ApplyFilterButton { get { return applyFilterButton ?? (applyFilterButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings ClearFilterButton { get { return clearFilterButton ?? (clearFilterButton = CreateButtonSettings()); } }
        public GridCommandButtonSettings SearchPanelApplyButton { get { return searchPanelApplyButton ?? (searchPanelApplyButton = CreateSearchPanelButtonSettings()); } }
        public GridCommandButtonSettings SearchPanelClearButton { get { return searchPanelClearButton ?? (searchPanelClearButton = CreateSearchPanelButtonSettings()); } }
        public GridCommandButtonSettings HideAdaptiveDetailButton { get { return hideAdaptiveDetailButton ?? (hideAdaptiveDetailButton = CreateAdaptiveButtonSettings()); } }
        public GridCommandButtonSettings ShowAdaptiveDetailButton { get { return showAdaptiveDetailButton ?? (showAdaptiveDetailButton = CreateAdaptiveButtonSettings()); } }
        public GridViewCustomizationDialogCommandButtonSettings CustomizationDialogApplyButton { get { return customizationDialogApplyButton ?? (customizationDialogApplyButton = CreateCustomizationDialogButtonSettings()); } }
        public GridViewCustomizationDialogCommandButtonSettings CustomizationDialogCloseButton { get { return customizationDialogCloseButton ?? (customizationDialogCloseButton = CreateCustomizationDialogButtonSettings()); } }
    }

    /// <summary>The page-size item of a pager: the sizes it offers and its drop-down.</summary>
    public partial class PageSizeItemSettings : PropertiesBase {
        readonly ButtonImageProperties dropDownImage = new ButtonImageProperties();
        public PageSizeItemSettings(IPropertiesOwner owner) : base(owner) { }
        protected virtual string[] GetDefaultPageSizeItems() { return new string[] { "10", "20", "50", "100", "200" }; }
        public string[] Items { get { return GetObjectProperty<string[]>("Items", null) ?? GetDefaultPageSizeItems(); } set { SetObjectProperty("Items", null, value); } }
        public bool Visible { get { return GetBoolProperty("Visible", false); } set { SetBoolProperty("Visible", false, value); } }
        public bool ShowPopupShadow { get { return GetBoolProperty("ShowPopupShadow", true); } set { SetBoolProperty("ShowPopupShadow", true, value); } }
        public virtual ButtonImageProperties DropDownImage { get { return dropDownImage; } }
    }

    /// <summary>A column's data-side view for its settings: the column it adapts.</summary>
    public partial class GridDataColumnAdapter {
        public GridDataColumnAdapter(WebColumnBase column) { Column = column; }
        public WebColumnBase Column { get; private set; }
    }
    /// <summary>The per-column settings of a grid data column (filter-control visibility, text ellipsis).</summary>
    public partial class GridDataColumnSettings : PropertiesBase {
        public GridDataColumnSettings(GridDataColumnAdapter columnAdapter) : base(columnAdapter != null ? columnAdapter.Column as IPropertiesOwner : null) { ColumnAdapter = columnAdapter; }
        protected GridDataColumnAdapter ColumnAdapter { get; private set; }
        public DefaultBoolean ShowInFilterControl { get { return GetDefaultBooleanProperty("ShowInFilterControl", DefaultBoolean.Default); } set { SetDefaultBooleanProperty("ShowInFilterControl", DefaultBoolean.Default, value); } }
        public DefaultBoolean AllowEllipsisInText { get { return GetDefaultBooleanProperty("AllowEllipsisInText", DefaultBoolean.Default); } set { SetDefaultBooleanProperty("AllowEllipsisInText", DefaultBoolean.Default, value); } }
    }
    public partial class GridViewDataColumnSettings : GridDataColumnSettings {
        public GridViewDataColumnSettings(GridDataColumnAdapter columnAdapter) : base(columnAdapter) { }
    }
    public partial class CardViewDataColumnSettings : GridDataColumnSettings {
        public CardViewDataColumnSettings(GridDataColumnAdapter columnAdapter) : base(columnAdapter) { }
    }
}

namespace DevExpress.Web.Internal {
    public static partial class CommonUtils {
        /// <summary>Throws when value lies outside min..max.</summary>
        public static void CheckValueRange(int value, int min, int max, string name) {
            if(value < min || value > max) throw new ArgumentOutOfRangeException(name, "The value of '" + name + "' must lie between " + min + " and " + max + ".");
        }
    }
}
