// Stand-in for the web-controls library's grid render layer (render helper, data proxy, filter and header-filter helpers, edit-form layout, toolbar helper, popup sizes), written from fragment 053's Bootstrap grid render callers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Data;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;

namespace DevExpress.Web {
    /// <summary>The grid-level parts every grid shares: its settings objects, filter helper, toolbar helper and client state.</summary>
    public partial class ASPxGridBase {
        ASPxGridSettings settings;
        ASPxGridPopupControlSettings settingsPopup;
        ASPxGridTextSettings settingsText;
        ASPxGridSearchPanelSettings settingsSearchPanel;
        GridFilterHelper filterHelper;
        GridToolbarHelper toolbarHelper;
        WebDataProxy dataProxy;
        GridColumnHelper columnHelper;
        /// <summary>The grid's rows as the render layer sees them (paging, editing row, selection).</summary>
        protected internal WebDataProxy DataProxy { get { return dataProxy ?? (dataProxy = CreateDataProxy()); } }
        protected virtual WebDataProxy CreateDataProxy() { return new WebDataProxy(); }
        /// <summary>Finds and lists the grid's columns.</summary>
        protected internal GridColumnHelper ColumnHelper { get { return columnHelper ?? (columnHelper = new GridColumnHelper(this)); } }
        public ASPxGridSettings Settings { get { return settings ?? (settings = CreateGridSettings()); } }
        public ASPxGridPopupControlSettings SettingsPopup { get { return settingsPopup ?? (settingsPopup = CreatePopupSettings()); } }
        public ASPxGridTextSettings SettingsText { get { return settingsText ?? (settingsText = CreateSettingsText()); } }
        public ASPxGridSearchPanelSettings SettingsSearchPanel { get { return settingsSearchPanel ?? (settingsSearchPanel = new ASPxGridSearchPanelSettings(this)); } }
        protected virtual ASPxGridSettings CreateGridSettings() { return new ASPxGridSettings(this); }
        protected virtual ASPxGridPopupControlSettings CreatePopupSettings() { return new ASPxGridPopupControlSettings(this); }
        protected virtual ASPxGridTextSettings CreateSettingsText() { return new ASPxGridTextSettings(this); }
        protected internal GridFilterHelper FilterHelper { get { return filterHelper ?? (filterHelper = CreateFilterHelper()); } }
        protected virtual GridFilterHelper CreateFilterHelper() { return new GridFilterHelper(this); }
        protected internal GridToolbarHelper ToolbarHelper { get { return toolbarHelper ?? (toolbarHelper = CreateToolbarHelper()); } }
        protected virtual GridToolbarHelper CreateToolbarHelper() { return new GridToolbarHelper(this); }
        /// <summary>The pager control the grid shows in its pager bar.</summary>
        protected internal virtual ASPxPagerBase CreatePagerControl(string id) { return new ASPxPagerBase { ID = id }; }
        /// <summary>Set when the last callback failed; the grid then renders nothing but its root.</summary>
        protected internal bool IsErrorOnCallbackCore { get; set; }
        /// <summary>Called right before the grid's main control builds its children.</summary>
        protected internal virtual void OnBeforeCreateControlHierarchy() { EnsureChildControls(); }
        /// <summary>The hidden input that carries the client object's state back to the server.</summary>
        protected internal WebControl CreateClientObjectStateInput() {
            WebControl input = new WebControl(HtmlTextWriterTag.Input);
            input.ID = "State";
            input.Attributes["type"] = "hidden";
            input.Attributes["name"] = UniqueID + "$State";
            input.Attributes["value"] = string.Empty;
            return input;
        }
        public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
        public bool IsClientVisible() { return ClientVisible; }
        public bool IsAccessibilityCompliantRender() { return ((ISkinOwner)this).IsAccessibilityCompliant(); }
    }

    /// <summary>The base of the web controls: a web control (the header filter's containers are returned as one).</summary>
    public partial class ASPxWebControlBase : WebControl {
        public ASPxWebControlBase() : base() { }
    }

    /// <summary>The render side of a grid: the grid and its data, popup sizes, which parts render, templates and command buttons.</summary>
    public partial class GridRenderHelper {
        GridScriptHelper scripts;
        public GridRenderHelper() { }
        public GridRenderHelper(ASPxGridBase grid) { Grid = grid; }
        public ASPxGridBase Grid { get; private set; }
        public WebDataProxy DataProxy { get { return Grid.DataProxy; } }
        public GridColumnHelper ColumnHelper { get { return Grid.ColumnHelper; } }
        public GridScriptHelper Scripts { get { return scripts ?? (scripts = new GridScriptHelper(Grid)); } }

        /// <summary>A div added to the parent (with the given id when one is given).</summary>
        public static WebControl CreateDiv(Control parent) { return CreateDiv(parent, null); }
        public static WebControl CreateDiv(Control parent, string id) {
            WebControl div = RenderUtils.CreateDiv();
            if(!string.IsNullOrEmpty(id)) div.ID = id;
            if(parent != null) parent.Controls.Add(div);
            return div;
        }

        #region popups
        protected GridPopupControlSettingsBase PopupSettings { get { return Grid.SettingsPopup as GridPopupControlSettingsBase; } }
        protected GridEditFormPopupSettings EditFormPopupSettings { get { return PopupSettings != null ? PopupSettings.EditForm : null; } }
        protected GridHeaderFilterPopupSettings HeaderFilterPopupSettings { get { return PopupSettings != null ? PopupSettings.HeaderFilter : null; } }
        static T Read<T>(GridPopupSettingsBase settings, Func<GridPopupSettingsBase, T> get, T defaultValue) { return settings != null ? get(settings) : defaultValue; }
        static PopupControlAdaptivitySettings ToPopupAdaptivity(GridPopupSettingsBase settings) {
            PopupControlAdaptivitySettings result = new PopupControlAdaptivitySettings();
            GridEditFormPopupSettings editForm = settings as GridEditFormPopupSettings;
            GridEditFormPopupControlAdaptivitySettings adaptivity = editForm != null ? editForm.SettingsAdaptivity as GridEditFormPopupControlAdaptivitySettings : null;
            if(adaptivity != null) result.Mode = adaptivity.Mode;
            return result;
        }

        public Unit GetPopupEditFormWidth() { return Read(EditFormPopupSettings, s => s.Width, Unit.Empty); }
        public Unit GetPopupEditFormHeight() { return Read(EditFormPopupSettings, s => s.Height, Unit.Empty); }
        public Unit GetPopupEditFormMinWidth() { return Read(EditFormPopupSettings, s => s.MinWidth, Unit.Empty); }
        public Unit GetPopupEditFormMinHeight() { return Read(EditFormPopupSettings, s => s.MinHeight, Unit.Empty); }
        public bool GetPopupEditFormAllowResize() { return Read(EditFormPopupSettings, s => s.AllowResize, false); }
        public ResizingMode GetPopupEditFormResizeMode() { return ResizingMode.Live; }
        public bool GetPopupEditFormShowHeader() { return Read(EditFormPopupSettings, s => s.ShowHeader, true); }
        public bool GetPopupEditFormShowCloseButton() { return GetPopupEditFormShowHeader(); }
        public bool GetPopupEditFormShowFooter() { return !string.IsNullOrEmpty(Grid.SettingsText.PopupEditFormFooterText); }
        public bool GetPopupEditFormCloseOnEscape() { return Read(EditFormPopupSettings, s => s.CloseOnEscape != AutoBoolean.False, true); }
        public AnimationType GetPopupEditFormPopupAnimationType() { return AnimationType.Auto; }
        public PopupHorizontalAlign GetPopupEditFormHorizontalAlign() {
            PopupHorizontalAlign align = Read(EditFormPopupSettings, s => s.HorizontalAlign, PopupHorizontalAlign.NotSet);
            return align == PopupHorizontalAlign.NotSet ? PopupHorizontalAlign.WindowCenter : align;
        }
        public PopupVerticalAlign GetPopupEditFormVerticalAlign() {
            PopupVerticalAlign align = Read(EditFormPopupSettings, s => s.VerticalAlign, PopupVerticalAlign.NotSet);
            return align == PopupVerticalAlign.NotSet ? PopupVerticalAlign.WindowCenter : align;
        }
        public int GetPopupEditFormHorizontalOffset() { return Read(EditFormPopupSettings, s => s.HorizontalOffset, 0); }
        public int GetPopupEditFormVerticalOffset() { return Read(EditFormPopupSettings, s => s.VerticalOffset, 0); }
        public PopupControlAdaptivitySettings GetPopupEditFormSettingsAdaptivity() { return ToPopupAdaptivity(EditFormPopupSettings); }

        public Unit GetHeaderFilterPopupWidth() { return Read(HeaderFilterPopupSettings, s => s.Width, Unit.Empty); }
        public Unit GetHeaderFilterPopupHeight() { return Read(HeaderFilterPopupSettings, s => s.Height, Unit.Empty); }
        public Unit GetHeaderFilterPopupMinWidth() { return Read(HeaderFilterPopupSettings, s => s.MinWidth, Unit.Empty); }
        public Unit GetHeaderFilterPopupMinHeight() { return Read(HeaderFilterPopupSettings, s => s.MinHeight, Unit.Empty); }
        public Unit GetHeaderFilterPopupMaxWidth() { return Read(HeaderFilterPopupSettings, s => s.MaxWidth, Unit.Empty); }
        public Unit GetHeaderFilterPopupMaxHeight() { return Read(HeaderFilterPopupSettings, s => s.MaxHeight, Unit.Empty); }
        public ResizingMode GetHeaderFilterPopupResizeMode() { return ResizingMode.Live; }
        public bool GetHeaderFilterPopupCloseOnEscape() { return Read(HeaderFilterPopupSettings, s => s.CloseOnEscape != AutoBoolean.False, true); }
        public bool GetHeaderFilterPopupShowHeader() { return Read(HeaderFilterPopupSettings, s => s.ShowHeader, true); }
        public PopupControlAdaptivitySettings GetHeaderFilterPopupSettingsAdaptivity() { return ToPopupAdaptivity(HeaderFilterPopupSettings); }
        #endregion

        #region which parts render
        /// <summary>Batch editing: the grid keeps its edits on the client until they are saved.</summary>
        public virtual bool AllowBatchEditing { get { return false; } }
        public virtual bool AllowFocusedCell { get { return false; } }
        public virtual bool HasAdaptivity { get { return false; } }
        public bool IsGridEnabled { get { return Grid.Enabled; } }
        public virtual bool UseEndlessPaging { get { return false; } }
        public bool RequireRenderTopToolbarControl { get { return Grid.ToolbarHelper.GetAllVisibleToolbars(GridToolbarPosition.Top).Count > 0; } }
        public bool RequireRenderBottomToolbarControl { get { return Grid.ToolbarHelper.GetAllVisibleToolbars(GridToolbarPosition.Bottom).Count > 0; } }
        public virtual bool RequireRenderStatusBar { get { return AllowBatchEditing; } }
        /// <summary>The edit form shows in a popup only while a row (or the new row) is being edited in popup mode.</summary>
        public bool RequireRenderEditFormPopup { get { return IsPopupEditFormMode && DataProxy != null && (DataProxy.IsNewRowEditing || DataProxy.EditingRowVisibleIndex >= 0); } }
        protected virtual bool IsPopupEditFormMode { get { return false; } }
        public virtual bool RequireRenderHeaderFilterPopup { get { return false; } }
        /// <summary>The text of the last editing error (shown in the edit form); set when an update fails.</summary>
        public string EditingErrorText { get; set; }
        public bool HasEditingError { get { return !string.IsNullOrEmpty(EditingErrorText); } }
        public virtual AppearanceStyle GetSearchPanelStyle() { return new AppearanceStyle(); }
        #endregion

        #region column headers
        /// <summary>A column's place among all the grid's columns.</summary>
        public int GetColumnGlobalIndex(object column) { return ColumnHelper.GetColumnGlobalIndex(column); }
        /// <summary>Which rows a column header's select-all box selects (a plain grid's headers have none).</summary>
        public virtual GridViewSelectAllCheckBoxMode GetSelectAllButtonMode(object column) { return GridViewSelectAllCheckBoxMode.None; }
        public bool HasAnySelectAllCheckbox { get { return ColumnHelper.AllVisibleColumns.Any(c => GetSelectAllButtonMode(c) != GridViewSelectAllCheckBoxMode.None); } }
        public bool IsSelectAllCheckboxEnabled(object column) { return Grid.Enabled && DataProxy.VisibleRowCount > 0; }
        public virtual bool ShouldShowNewButtonInHeader(object column) { return false; }
        #endregion

        #region templates
        /// <summary>Instantiates the template into a container added to the parent; false (nothing added) without a template.</summary>
        protected bool AddTemplateControl(ITemplate template, Control parent, string id, int visibleIndex) {
            if(template == null) return false;
            TemplateContainerBase container = new TemplateContainerBase(visibleIndex, Grid);
            template.InstantiateIn(container);
            container.AddToHierarchy(parent, id);
            return true;
        }
        protected virtual ITemplate GetTitleTemplate() { return null; }
        protected virtual ITemplate GetStatusBarTemplate() { return null; }
        protected virtual ITemplate GetPagerBarTemplate() { return null; }
        protected virtual ITemplate GetEditFormTemplate() { return null; }
        public bool AddTitleTemplateControl(Control parent) { return AddTemplateControl(GetTitleTemplate(), parent, "DXTitle", -1); }
        public bool AddStatusBarTemplateControl(Control parent) { return AddTemplateControl(GetStatusBarTemplate(), parent, "DXStatus", -1); }
        public bool AddPagerBarTemplateControl(Control parent, GridViewPagerBarPosition position, string pagerId) { return AddTemplateControl(GetPagerBarTemplate(), parent, pagerId + "_PBT", -1); }
        public bool AddEditFormTemplateControl(Control parent, int visibleIndex) { return AddTemplateControl(GetEditFormTemplate(), parent, "DXEFT" + visibleIndex, visibleIndex); }
        #endregion

        #region command buttons
        /// <summary>The settings of one kind of command button (text, image, render mode, styles).</summary>
        protected virtual GridCommandButtonSettings GetCommandButtonSettings(GridCommandButtonType buttonType) { return new GridCommandButtonSettings(Grid); }
        protected virtual GridCommandButtonRenderMode GetCommandButtonRenderMode(IWebGridCommandItemsOwner owner, GridCommandButtonSettings buttonSettings) {
            if(buttonSettings != null && buttonSettings.RenderMode != GridCommandButtonRenderMode.Default) return buttonSettings.RenderMode;
            if(owner != null && owner.ButtonRenderMode != GridCommandButtonRenderMode.Default) return owner.ButtonRenderMode;
            return GridCommandButtonRenderMode.Link;
        }
        protected virtual ImageProperties GetCommandButtonImage(GridCommandButtonType buttonType, GridCommandButtonSettings buttonSettings) {
            ImageProperties result = new ImageProperties();
            if(buttonSettings != null) result.CopyFrom(buttonSettings.Image);
            return result;
        }
        /// <summary>The arguments a command button's click sends: the command's name and the row.</summary>
        protected GetCommandColumnButtonClickHandlerArgs GetCommandButtonClickHandlerArgs(GridCommandButtonType buttonType) {
            return (id, visibleIndex) => new object[] { buttonType.ToString(), visibleIndex };
        }
        protected internal virtual ASPxGridCommandButtonEventArgs CreateGridCommandButtonEventArgs(object buttonOwner, GridCommandButtonType buttonType, string text, ImageProperties image, ButtonControlStyles style, int visibleIndex, bool isEditingRow, GridCommandButtonRenderMode renderType) {
            return new ASPxGridCommandButtonEventArgs(buttonType, text, image, style, visibleIndex, isEditingRow, renderType);
        }
        public GridCommandColumnButtonControl CreateCommandButtonControl(GridCommandButtonType buttonType, int visibleIndex, bool postponeClick) {
            return CreateCommandButtonControl(null, buttonType, visibleIndex, postponeClick);
        }
        /// <summary>A command button for the row (visible index -1: no row); null when its arguments hide it.</summary>
        public virtual GridCommandColumnButtonControl CreateCommandButtonControl(object owner, GridCommandButtonType buttonType, int visibleIndex, bool postponeClick) {
            GridCommandButtonSettings buttonSettings = GetCommandButtonSettings(buttonType);
            string text = buttonSettings.Text;
            if(string.IsNullOrEmpty(text)) text = Grid.SettingsText.GetCommandButtonText(buttonType, AllowBatchEditing);
            bool isEditingRow = visibleIndex >= 0 && DataProxy != null && DataProxy.IsRowEditing(visibleIndex);
            ASPxGridCommandButtonEventArgs args = CreateGridCommandButtonEventArgs(owner, buttonType, text, GetCommandButtonImage(buttonType, buttonSettings), new ButtonControlStyles(null), visibleIndex, isEditingRow,
                GetCommandButtonRenderMode(owner as IWebGridCommandItemsOwner, buttonSettings));
            if(!args.Visible) return null;
            return new GridCommandColumnButtonControl(args, Grid, GetCommandButtonClickHandlerArgs(buttonType), postponeClick);
        }
        #endregion
    }

    /// <summary>The client script snippets of a grid's render parts, bound to the grid's client object.</summary>
    public class GridScriptHelper {
        public GridScriptHelper(ASPxGridBase grid) { Grid = grid; }
        protected ASPxGridBase Grid { get; private set; }
        protected string ClientObject { get { return "ASPx.GetControlCollection().Get('" + Grid.ClientID + "')"; } }
        public string GetPopupEditFormOnInitFunction() { return "function(s, e) { var g = " + ClientObject + "; if(g) g.OnPopupEditFormInit(s); }"; }
        public string GetFilterRowMenuItemClick() { return "function(s, e) { var g = " + ClientObject + "; if(g) g.OnFilterRowMenuItemClick(e.item); }"; }
        /// <summary>The arguments a custom button's click sends: the button's id and the row.</summary>
        public object[] GetCustomButtonFuncArgs(string id, int visibleIndex) { return new object[] { "CustomButton", id, visibleIndex }; }
    }

    /// <summary>The owner of a row's command items: how its buttons render by default.</summary>
    public interface IWebGridCommandItemsOwner {
        GridCommandButtonRenderMode ButtonRenderMode { get; }
    }

    public partial class GridPopupSettingsBase {
        public Unit MaxWidth { get { return GetUnitProperty("MaxWidth", Unit.Empty); } set { SetUnitProperty("MaxWidth", Unit.Empty, value); } }
        public Unit MaxHeight { get { return GetUnitProperty("MaxHeight", Unit.Empty); } set { SetUnitProperty("MaxHeight", Unit.Empty, value); } }
    }

    /// <summary>How a popup adapts to a small window: its size limits there; Assign copies another's.</summary>
    public partial class PopupControlAdaptivitySettings {
        public Unit MinWidth { get; set; }
        public Unit MaxWidth { get; set; }
        public Unit MinHeight { get; set; }
        public Unit MaxHeight { get; set; }
        public void Assign(PopupControlAdaptivitySettings source) {
            if(source == null) return;
            Mode = source.Mode; VerticalAlign = source.VerticalAlign; HorizontalAlign = source.HorizontalAlign;
            MinWidth = source.MinWidth; MaxWidth = source.MaxWidth; MinHeight = source.MinHeight; MaxHeight = source.MaxHeight;
        }
    }

    /// <summary>The popup's window members the grid's popups set: sizes, offsets, texts, client properties.</summary>
    public partial class ASPxPopupControl {
        public bool ShowOnPageLoad { get; set; }
        public string FooterText { get; set; }
        public ResizingMode ResizingMode { get; set; }
        public bool ShowCloseButton { get; set; } = true;
        public Unit MinWidth { get; set; }
        public Unit MinHeight { get; set; }
        public Unit MaxWidth { get; set; }
        public Unit MaxHeight { get; set; }
        public int PopupHorizontalOffset { get; set; }
        public int PopupVerticalOffset { get; set; }
        public string PopupElementCssSelector { get; set; }
        public Dictionary<string, object> JSProperties { get { return JSPropertiesInternal; } }
    }
}

namespace DevExpress.Web {
    public partial class ImageProperties {
        /// <summary>Copies the set values of another image's properties.</summary>
        public void CopyFrom(ImagePropertiesBase source) { if(source != null) Assign(source); }
    }
    /// <summary>The grid texts the render layer shows (popup edit form, header filter, title, command buttons).</summary>
    public partial class ASPxGridTextSettings {
        public string Title { get { return GetStringProperty("Title", string.Empty); } set { SetStringProperty("Title", string.Empty, value); } }
        public string PopupEditFormCaption { get { return GetStringProperty("PopupEditFormCaption", string.Empty); } set { SetStringProperty("PopupEditFormCaption", string.Empty, value); } }
        public string PopupEditFormFooterText { get { return GetStringProperty("PopupEditFormFooterText", string.Empty); } set { SetStringProperty("PopupEditFormFooterText", string.Empty, value); } }
        public string HeaderFilterHeaderCaption { get { return GetStringProperty("HeaderFilterHeaderCaption", string.Empty); } set { SetStringProperty("HeaderFilterHeaderCaption", string.Empty, value); } }
        public string HeaderFilterSelectAll { get { return GetStringProperty("HeaderFilterSelectAll", string.Empty); } set { SetStringProperty("HeaderFilterSelectAll", string.Empty, value); } }
        public string GroupContinuedOnNextPage { get { return GetStringProperty("GroupContinuedOnNextPage", string.Empty); } set { SetStringProperty("GroupContinuedOnNextPage", string.Empty, value); } }
        public string GetPopupEditFormCaption() { return string.IsNullOrEmpty(PopupEditFormCaption) ? "Edit Form" : PopupEditFormCaption; }
        public string GetHeaderFilterSelectAll() { return string.IsNullOrEmpty(HeaderFilterSelectAll) ? "(Select All)" : HeaderFilterSelectAll; }
        public string GetGroupContinuedOnNextPage() { return string.IsNullOrEmpty(GroupContinuedOnNextPage) ? "(Continued on the next page)" : GroupContinuedOnNextPage; }
        /// <summary>A command button's default text: batch editing saves or cancels all changes; other buttons read their name.</summary>
        public string GetCommandButtonText(GridCommandButtonType buttonType, bool isBatchEditMode) {
            switch(buttonType) {
                case GridCommandButtonType.Update:
                case GridCommandButtonType.UpdateEdit: return isBatchEditMode ? "Save changes" : "Update";
                case GridCommandButtonType.Cancel:
                case GridCommandButtonType.CancelEdit: return isBatchEditMode ? "Cancel changes" : "Cancel";
                case GridCommandButtonType.ApplyFilter:
                case GridCommandButtonType.Apply: return "Apply";
                case GridCommandButtonType.ClearFilter:
                case GridCommandButtonType.Clear:
                case GridCommandButtonType.SearchPanelClear:
                case GridCommandButtonType.SearchPanelClearButton: return "Clear";
                case GridCommandButtonType.SearchPanelApply:
                case GridCommandButtonType.SearchPanelApplyButton: return "Search";
                default: return CommonUtils.SplitPascalCaseString(buttonType.ToString());
            }
        }
    }

    /// <summary>The grid's filter side: the search panel's editor and the filter editors' setup.</summary>
    public partial class GridFilterHelper {
        public GridFilterHelper(ASPxGridBase grid) { Grid = grid; }
        public ASPxGridBase Grid { get; private set; }
        /// <summary>The search panel's text box, added to the container with the given id.</summary>
        public ASPxEditBase CreateSearchPanelEditor(WebControl container, string id) {
            ASPxTextBox editor = new ASPxTextBox();
            editor.ID = id;
            container.Controls.Add(editor);
            SetupFilterEditor(editor);
            return editor;
        }
        protected virtual void SetupFilterEditor(ASPxEditBase editor) { }
        /// <summary>An editor's accessible description: the condition's text and the column's caption.</summary>
        protected string GetAccessibilityEditorDescription(string conditionText, string columnHeaderCaption) {
            if(string.IsNullOrEmpty(conditionText)) return columnHeaderCaption ?? string.Empty;
            return string.IsNullOrEmpty(columnHeaderCaption) ? conditionText : conditionText + " " + columnHeaderCaption;
        }
    }
    /// <summary>The grid view's filter side: the auto-filter row's editors.</summary>
    public partial class GridViewFilterHelper : GridFilterHelper {
        public GridViewFilterHelper(ASPxGridView grid) : base(grid) { }
        public new ASPxGridView Grid { get { return (ASPxGridView)base.Grid; } }
        /// <summary>Sets the auto-filter editor up: its filter setup and its accessible description.</summary>
        public void PrepareAutoFilterEditor(ASPxEditBase editor, GridViewDataColumn column) {
            if(editor == null) return;
            SetupFilterEditor(editor);
            SetAccessibilityEditorDescription(AutoFilterCondition.Default, editor, column != null ? column.Caption : string.Empty);
        }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>The toolbars of a grid: which are visible where, the menus drawn for them and their item commands.</summary>
    public partial class GridToolbarHelper {
        readonly Dictionary<GridToolbar, ASPxMenu> toolbarMenus = new Dictionary<GridToolbar, ASPxMenu>();
        /// <summary>The client handler of a toolbar menu's item click.</summary>
        public string ClientMenuItemClickHandler { get { return "function(s, e) { var g = ASPx.GetControlCollection().Get('" + (Grid != null ? Grid.ClientID : string.Empty) + "'); if(g) g.OnToolbarItemClick(s, e); }"; } }
        /// <summary>The grid's visible toolbars at the position (the grid lists them).</summary>
        public List<GridToolbar> GetAllVisibleToolbars(GridToolbarPosition position) {
            List<GridToolbar> result = new List<GridToolbar>();
            foreach(GridToolbar toolbar in GetAllVisibleToolbars()) if(toolbar.Position == position) result.Add(toolbar);
            return result;
        }
        public void Invalidate() { toolbarMenus.Clear(); }
        public void RegisterToolbarMenu(ASPxMenu menu, GridToolbar toolbar) { toolbarMenus[toolbar] = menu; }
        protected ASPxMenu GetToolbarMenu(GridToolbar toolbar) { ASPxMenu menu; return toolbar != null && toolbarMenus.TryGetValue(toolbar, out menu) ? menu : null; }
        /// <summary>A toolbar's key among the grid's toolbars (its index).</summary>
        public string GetToolbarKey(GridToolbar toolbar) { return toolbar != null ? toolbar.Index.ToString() : string.Empty; }
        /// <summary>Makes sure the grid knows the commands of the toolbar's items (each gets its default settings).</summary>
        public void EnsureCommandsInfo(ASPxMenu menu, IEnumerable items) {
            if(items == null) return;
            foreach(object item in items) {
                GridToolbarItem toolbarItem = item as GridToolbarItem;
                if(toolbarItem != null) GetItemSettings(toolbarItem.CommandInternal);
            }
        }
    }
}

namespace DevExpress.Web.Rendering {
    using DevExpress.Web.Localization;
    /// <summary>The grid view's render side: its columns' spans and borders, the pager bars, select-all boxes, customization dialog pages and group texts.</summary>
    public partial class GridViewRenderHelper {
        GridViewTextBuilder textBuilder;
        IEnumerable<GridViewColumn> VisibleLeafColumns { get { return Grid.Columns.OfType<GridViewColumn>().Where(c => c.Visible && !(c is GridViewBandColumn)).OrderBy(c => c.VisibleIndex < 0 ? int.MaxValue : c.VisibleIndex); } }
        /// <summary>How many table columns a full-width cell spans (at least one).</summary>
        public int ColumnSpanCount { get { return Math.Max(1, VisibleLeafColumns.Count()); } }
        protected bool ShouldRemoveLeftBorder(int index) { return index == 0; }
        protected bool ShouldRemoveLeftBorder(int index, int level) { return index == 0 && level == 0; }
        protected bool ShouldRemoveRightBorder(int index) { return index >= ColumnSpanCount - 1; }
        protected bool ShouldRemoveRightBorder(int index, int level) { return ShouldRemoveRightBorder(index); }
        public override bool HasAdaptivity { get { return Grid.IsAdaptivityEnabled(); } }
        public override bool AllowBatchEditing { get { return Grid.SettingsEditing.IsBatchEdit; } }
        protected override bool IsPopupEditFormMode { get { return Grid.SettingsEditing.IsPopupEditForm; } }
        /// <summary>Whether the grid hides its data cells (showing headers and footer apart) below a window width.</summary>
        public bool IsHideDataCellsWindowLimitMode() { return HasAdaptivity && Grid.SettingsAdaptivity.AdaptivityMode == GridViewAdaptivityMode.HideDataCellsWindowLimit; }
        /// <summary>The grid's settings of that kind of command button.</summary>
        protected override GridCommandButtonSettings GetCommandButtonSettings(GridCommandButtonType buttonType) {
            ASPxGridViewCommandButtonSettings settings = Grid.SettingsCommandButton;
            switch(buttonType) {
                case GridCommandButtonType.New: return settings.NewButton;
                case GridCommandButtonType.Update:
                case GridCommandButtonType.UpdateEdit: return settings.UpdateButton;
                case GridCommandButtonType.Cancel:
                case GridCommandButtonType.CancelEdit: return settings.CancelButton;
                case GridCommandButtonType.Edit: return settings.EditButton;
                case GridCommandButtonType.Delete: return settings.DeleteButton;
                case GridCommandButtonType.Select: return settings.SelectButton;
                case GridCommandButtonType.Recover: return settings.RecoverButton;
                case GridCommandButtonType.ApplyFilter:
                case GridCommandButtonType.Apply: return settings.ApplyFilterButton;
                case GridCommandButtonType.ClearFilter:
                case GridCommandButtonType.Clear: return settings.ClearFilterButton;
                case GridCommandButtonType.SearchPanelApply:
                case GridCommandButtonType.SearchPanelApplyButton: return settings.SearchPanelApplyButton;
                case GridCommandButtonType.SearchPanelClear:
                case GridCommandButtonType.SearchPanelClearButton: return settings.SearchPanelClearButton;
                case GridCommandButtonType.HideAdaptiveDetail: return settings.HideAdaptiveDetailButton;
                case GridCommandButtonType.ShowAdaptiveDetail: return settings.ShowAdaptiveDetailButton;
                default: return base.GetCommandButtonSettings(buttonType);
            }
        }
        public override bool UseEndlessPaging { get { return Grid.SettingsPager.Mode == GridViewPagerMode.EndlessPaging; } }
        public override bool RequireRenderHeaderFilterPopup { get { return Grid.Settings.ShowHeaderFilterButton; } }
        bool HasPager { get { return Grid.SettingsPager.Visible && Grid.SettingsPager.Mode == GridViewPagerMode.ShowPager && DataProxy.PageCount > 1; } }
        public bool RequireRenderTopPagerControl { get { return HasPager && Grid.SettingsPager.Position != PagerPosition.Bottom; } }
        public bool RequireRenderBottomPagerControl { get { return HasPager && Grid.SettingsPager.Position != PagerPosition.Top; } }
        /// <summary>The filter row menu and the customization dialog render when the grid asks for them.</summary>
        public virtual bool RequireRenderFilterRowMenu { get { return false; } }
        public virtual bool RequireRenderCustomizationDialog { get { return false; } }
        public bool ShowCustDialogSortingPage { get { return RequireRenderCustomizationDialog; } }
        public bool ShowCustDialogGroupingPage { get { return RequireRenderCustomizationDialog; } }
        public bool ShowCustDialogFilteringPage { get { return RequireRenderCustomizationDialog; } }
        public bool ShowCustDialogColumnChooserPage { get { return RequireRenderCustomizationDialog; } }
        public static string GetCustDialogPageID(GridViewCustDialogPageType pageType) { return "DXCDPage" + pageType; }
        protected override ITemplate GetStatusBarTemplate() { return Grid.Templates.StatusBar; }
        protected override ITemplate GetEditFormTemplate() { return Grid.Templates.EditForm; }
        public bool AddHeaderCaptionTemplateControl(GridViewColumn column, Control parent, GridHeaderLocation location) {
            return AddTemplateControl(Grid.Templates.Header, parent, "DXHCT" + GetColumnGlobalIndex(column), -1);
        }
        public override GridViewSelectAllCheckBoxMode GetSelectAllButtonMode(object column) {
            GridViewCommandColumn commandColumn = column as GridViewCommandColumn;
            return commandColumn != null ? commandColumn.SelectAllCheckboxMode : GridViewSelectAllCheckBoxMode.None;
        }
        public override bool ShouldShowNewButtonInHeader(object column) {
            GridViewCommandColumn commandColumn = column as GridViewCommandColumn;
            return commandColumn != null && commandColumn.ShowNewButtonInHeader;
        }
        /// <summary>The auto-filter editor of a column (a text box), added to the wrapper.</summary>
        public ASPxEditBase CreateAutoFilterEditor(Control wrapper, GridViewDataColumn column) {
            ASPxTextBox editor = new ASPxTextBox();
            editor.ID = "DXFREditorcol" + GetColumnGlobalIndex(column);
            wrapper.Controls.Add(editor);
            return editor;
        }
        /// <summary>The content cells of a data row: one per visible column, made by CreateContentCell.</summary>
        public void AddContentCells(TableRow row, int visibleRowIndex) {
            int index = 0;
            foreach(GridViewColumn column in VisibleLeafColumns) row.Cells.Add(CreateContentCell(row, column, index++, visibleRowIndex));
        }
        public IEnumerable<GridViewColumn> GetVisibleLeafColumns() { return VisibleLeafColumns; }
        /// <summary>The table helper script is needed where the table's cells are laid out on the client (fixed columns, cell merge, batch editing).</summary>
        public bool RequireRegisterTableHelperScript { get { return AllowBatchEditing || Grid.FixedColumnCount > 0; } }
        /// <summary>Whether the grid has a template for rows of that kind.</summary>
        public bool HasRowTemplate(GridViewRowType rowType) {
            switch(rowType) {
                case GridViewRowType.Data: return Grid.Templates.DataRow != null;
                case GridViewRowType.EmptyDataRow: return Grid.Templates.EmptyDataRow != null;
                case GridViewRowType.EditForm: return Grid.Templates.EditForm != null;
                default: return false;
            }
        }
        /// <summary>Puts an editor for each editable data column into the hidden container, so their client objects exist before a row is edited.</summary>
        public void CreateGridDummyEditors(Control container) {
            if(container == null) return;
            container.Controls.Clear();
            foreach(GridViewDataColumn column in Grid.Columns.OfType<GridViewDataColumn>().Where(c => c.Visible && !c.ReadOnly)) {
                ASPxTextBox editor = new ASPxTextBox();
                editor.ID = "DXDummyEditor" + GetColumnGlobalIndex(column);
                container.Controls.Add(editor);
            }
        }
        public GridViewTextBuilder TextBuilder { get { return textBuilder ?? (textBuilder = new GridViewTextBuilder(this)); } }
    }
    /// <summary>The texts of a grid view's group rows: the column's caption and the row's value.</summary>
    public class GridViewTextBuilder {
        public GridViewTextBuilder(GridViewRenderHelper renderHelper) { RenderHelper = renderHelper; }
        protected GridViewRenderHelper RenderHelper { get; private set; }
        public string GetGroupRowText(GridViewDataColumn column, int visibleIndex) {
            if(column == null) return string.Empty;
            object value = RenderHelper.DataProxy.GetRowValue(visibleIndex, column.FieldName);
            return string.Format("{0}: {1}", string.IsNullOrEmpty(column.Caption) ? column.FieldName : column.Caption, value);
        }
        public string GetMergedGroupRowText(GridViewDataColumn[] columns, int visibleIndex) {
            return string.Join(", ", (columns ?? new GridViewDataColumn[0]).Select(c => GetGroupRowText(c, visibleIndex)).ToArray());
        }
    }
}

namespace DevExpress.Web {
    /// <summary>Which rows a column header's select-all box selects: none, the page's or all.</summary>
    public enum GridViewSelectAllCheckBoxMode { None, Page, AllPages }
    public partial class GridViewCommandColumn {
        public GridViewSelectAllCheckBoxMode SelectAllCheckboxMode { get { return GetEnumProperty("SelectAllCheckboxMode", GridViewSelectAllCheckBoxMode.None); } set { SetEnumProperty("SelectAllCheckboxMode", GridViewSelectAllCheckBoxMode.None, value); } }
        public bool ShowNewButtonInHeader { get { return GetBoolProperty("ShowNewButtonInHeader", false); } set { SetBoolProperty("ShowNewButtonInHeader", false, value); } }
    }
    public partial class GridViewStyles {
        readonly AppearanceStyle filterRowMenu = new AppearanceStyle(), filterRowMenuItem = new AppearanceStyle();
        public AppearanceStyle FilterRowMenu { get { return filterRowMenu; } }
        public AppearanceStyle FilterRowMenuItem { get { return filterRowMenuItem; } }
    }
    public partial class ASPxEdit {
        /// <summary>Makes the editor raise its client ValueChanged event even with no handler of its own (the grid listens to it).</summary>
        public void ForceUseValueChangedClientEvent() { ForceValueChangedClientEvent = true; }
        protected internal bool ForceValueChangedClientEvent { get; private set; }
    }
    public abstract partial class ASPxMenuBase {
        public MenuItem GetItemByIndexPath(string indexPath) { return FindItemByIndexPath(indexPath); }
    }
    /// <summary>How a toolbar item shows its command: text, image or both.</summary>
    public enum GridToolbarItemDisplayMode { Default, Text, Image, ImageWithText }

    /// <summary>The grid view's toolbar helper.</summary>
    public partial class GridViewToolbarHelper : GridToolbarHelper {
        public GridViewToolbarHelper(ASPxGridView grid) : base(grid) { }
        public new ASPxGridView Grid { get { return (ASPxGridView)base.Grid; } }
        protected override bool? GetCommandCheckedState(object command) {
            switch(command != null ? command.ToString() : string.Empty) {
                case "ShowFilterRow": return Grid.Settings.ShowFilterRow;
                case "ShowGroupPanel": return Grid.Settings.ShowGroupPanel;
                case "ShowFooter": return Grid.Settings.ShowFooter;
                case "ShowSearchPanel": return Grid.SettingsSearchPanel.Visible;
                default: return null;
            }
        }
    }

    /// <summary>An item of the edit form's layout: a column's editor (with its span) or an empty gap.</summary>
    public partial class GridViewEditFormLayoutItem {
        public GridViewEditFormLayoutItem() { }
        public GridViewEditFormLayoutItem(GridViewDataColumn column, int cellIndex, int columnSpan, int rowSpan, ASPxColumnCaptionLocation captionLocation) {
            Column = column; CellIndex = cellIndex; ColumnSpan = columnSpan; RowSpan = rowSpan; CaptionLocation = captionLocation;
        }
        public GridViewDataColumn Column { get; private set; }
        public int CellIndex { get; private set; }
        public override int ColumnSpan { get; set; }
        public override int RowSpan { get; set; }
        public ASPxColumnCaptionLocation CaptionLocation { get; private set; }
        public bool IsEmpty { get { return Column == null; } }
    }
    /// <summary>Lays the grid's editable columns out in the edit form: each column takes its span in a grid of ColCount columns, row by row.</summary>
    public partial class GridViewEditFormLayout {
        const int CellsPerLayoutColumn = 2;
        readonly List<List<GridViewEditFormLayoutItem>> layout = new List<List<GridViewEditFormLayoutItem>>();
        readonly Dictionary<Rectangle, GridViewDataColumn> rectangles = new Dictionary<Rectangle, GridViewDataColumn>();
        public GridViewEditFormLayout(ASPxGridView grid) {
            Grid = grid;
            ColCount = grid.SettingsEditing.EditFormColumnCount > 0 ? grid.SettingsEditing.EditFormColumnCount : 2;
            Columns = grid.Columns.OfType<GridViewDataColumn>().Where(c => c.Visible).OrderBy(c => c.VisibleIndex < 0 ? int.MaxValue : c.VisibleIndex).ToList();
            MaxCellCountInLayoutColumn = Enumerable.Repeat(CellsPerLayoutColumn, ColCount).ToArray();
            PlaceColumns();
            BuildLayout();
        }
        protected ASPxGridView Grid { get; private set; }
        protected int ColCount { get; private set; }
        /// <summary>The columns still to be laid out.</summary>
        protected List<GridViewDataColumn> Columns { get; private set; }
        /// <summary>Where each column stands: x and width in layout columns, y and height in rows.</summary>
        protected Dictionary<Rectangle, GridViewDataColumn> Rectangles { get { return rectangles; } }
        /// <summary>The table cells each layout column takes (a caption and an editor).</summary>
        protected int[] MaxCellCountInLayoutColumn { get; private set; }
        public List<List<GridViewEditFormLayoutItem>> Layout { get { return layout; } }
        void PlaceColumns() {
            int row = 0, col = 0;
            foreach(GridViewDataColumn column in Columns) {
                int span = Math.Max(1, Math.Min(GetColSpan(column), ColCount));
                if(col + span > ColCount) { row++; col = 0; }
                rectangles[new Rectangle(col, row, span, 1)] = column;
                col += span;
                if(col >= ColCount) { row++; col = 0; }
            }
        }
        protected void CreateEmptyItem(List<GridViewEditFormLayoutItem> items, int width) { items.Add(new GridViewEditFormLayoutItem(null, 0, width, 1, ASPxColumnCaptionLocation.Default)); }
        protected void CreateEditorItem(List<GridViewEditFormLayoutItem> items, GridViewDataColumn column, int cellIndex, int rowSpan, ASPxColumnCaptionLocation captionLocation) {
            Rectangle rect = rectangles.First(p => p.Value == column).Key;
            items.Add(new GridViewEditFormLayoutItem(column, cellIndex, rect.Width, rowSpan, captionLocation));
        }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>A table cell of the grid's own markup.</summary>
    public class InternalTableCell : TableCell { }
    /// <summary>An owner of a check box the grid draws itself: its check state.</summary>
    public interface IInternalCheckBoxOwner {
        CheckState CheckState { get; }
    }
    /// <summary>The kinds of values a filter row cell filters (each allows its own conditions).</summary>
    public enum FilterRowTypeKind { Text, Number, DateTime, Boolean }
    /// <summary>Which auto-filter conditions suit which kinds of values, and the symbols and text ids the client uses for them.</summary>
    public static class GridFilterUtils {
        public const string LikeConditionSymbol = "L";
        public static bool IsValidCondition(FilterRowTypeKind kind, AutoFilterCondition condition) {
            switch(condition) {
                case AutoFilterCondition.BeginsWith:
                case AutoFilterCondition.EndsWith:
                case AutoFilterCondition.Contains:
                case AutoFilterCondition.DoesNotContain:
                case AutoFilterCondition.Like: return kind == FilterRowTypeKind.Text;
                case AutoFilterCondition.Less:
                case AutoFilterCondition.LessOrEqual:
                case AutoFilterCondition.Greater:
                case AutoFilterCondition.GreaterOrEqual: return kind != FilterRowTypeKind.Boolean;
                default: return true;
            }
        }
        public static string GetFilterRowTypeKindSymbol(FilterRowTypeKind kind) { return kind.ToString().Substring(0, 1); }
        public static string GetAutoFilterConditionStringID(AutoFilterCondition condition) { return "AutoFilter" + condition; }
    }
    public static partial class RenderUtils {
        public static WebControl CreateDiv(string className) { WebControl div = CreateDiv(); if(!string.IsNullOrEmpty(className)) div.CssClass = className; return div; }
        public static bool IsHtml5Mode(Control control) { return true; }
        /// <summary>The requesting browser (from the current request's user agent).</summary>
        public static BrowserInfo Browser { get { return new BrowserInfo(System.Web.HttpContext.Current != null ? System.Web.HttpContext.Current.Request.UserAgent : null); } }
    }
    /// <summary>What the render layer asks of the requesting browser.</summary>
    public class BrowserInfo {
        public BrowserInfo(string userAgent) { UserAgent = userAgent ?? string.Empty; }
        public string UserAgent { get; private set; }
        public bool IsChrome { get { return UserAgent.Contains("Chrome/") && !UserAgent.Contains("Edge/"); } }
    }
    public partial class GridToolbarHelper {
        /// <summary>Gives a toolbar's menu item its command's text and image unless the item sets its own.</summary>
        public void PrepareMenuItem(MenuItem item, object command, GridToolbarItemDisplayMode displayMode) {
            if(item == null) return;
            GridToolbarItemSettingsAccessor settings = GetItemSettings(command);
            item.Text = displayMode == GridToolbarItemDisplayMode.Image ? string.Empty : GetText(item, settings);
            SetPredefinedItemCheckedState(item, command);
        }
        /// <summary>Checks a toggle command's item when the grid shows what the command toggles (other items keep their state).</summary>
        protected void SetPredefinedItemCheckedState(MenuItem item, object command) {
            bool? state = item != null ? GetCommandCheckedState(command) : null;
            if(state.HasValue) item.Checked = state.Value;
        }
        /// <summary>Whether the grid shows what a toggle command toggles; null for a command that is no toggle.</summary>
        protected virtual bool? GetCommandCheckedState(object command) { return null; }
        /// <summary>Gives each item of the menu the checked state of its predefined command.</summary>
        public virtual void SetPredefinedItemsCheckedState(MenuItemCollection menuItems) {
            if(menuItems == null) return;
            foreach(MenuItem item in menuItems) SetPredefinedItemCheckedState(item, null);
        }
        /// <summary>A control inside the template of the menu item drawn for the toolbar item.</summary>
        public virtual Control FindControlInToolbarItem(string id, GridToolbarItem item) {
            ASPxMenu menu = item != null ? GetToolbarMenu(item.Toolbar) : null;
            if(menu == null) return null;
            foreach(MenuItem menuItem in menu.Items) { Control control = menuItem.FindControl(id); if(control != null) return control; }
            return null;
        }
        readonly Dictionary<object, GridToolbarItemSettingsAccessor> itemSettings = new Dictionary<object, GridToolbarItemSettingsAccessor>();
        /// <summary>Registers what a predefined command's item shows by default (configured by the callback).</summary>
        protected virtual void RegisterItemSettings(object command, Action<GridToolbarItemSettingsAccessor> config) {
            GridToolbarItemSettingsAccessor settings = new GridToolbarItemSettingsAccessor();
            if(config != null) config(settings);
            itemSettings[command] = settings;
        }
        /// <summary>What a command's item shows by default: the registered settings, else the command's name as its text and image name (a custom command has none).</summary>
        protected GridToolbarItemSettingsAccessor GetItemSettings(object command) {
            if(command == null) return new GridToolbarItemSettingsAccessor();
            GridToolbarItemSettingsAccessor settings;
            if(!itemSettings.TryGetValue(command, out settings)) {
                string name = command.ToString();
                settings = name == "Custom" ? new GridToolbarItemSettingsAccessor() : new GridToolbarItemSettingsAccessor { Text = CommonUtils.SplitPascalCaseString(name), ImageName = name };
                itemSettings[command] = settings;
            }
            return settings;
        }
        /// <summary>The image of a predefined command's item, by its image name.</summary>
        protected virtual ImagePropertiesBase GetImageProperties(string imageName) { return new ImageProperties(); }
        /// <summary>An item's text: its own, else its command's default text.</summary>
        protected virtual string GetText(MenuItem item, GridToolbarItemSettingsAccessor itemSettings) {
            if(!string.IsNullOrEmpty(item.Text) || itemSettings == null) return item.Text;
            return itemSettings.GetText != null ? itemSettings.GetText() : itemSettings.Text;
        }
    }
}

namespace DevExpress.Web {
    public partial class ASPxGridSearchPanelSettings {
        public bool ShowApplyButton { get { return GetBoolProperty("ShowApplyButton", false); } set { SetBoolProperty("ShowApplyButton", false, value); } }
        public bool ShowClearButton { get { return GetBoolProperty("ShowClearButton", false); } set { SetBoolProperty("ShowClearButton", false, value); } }
    }
    public partial class ASPxGridSettings {
        public bool ShowTitlePanel { get { return GetBoolProperty("ShowTitlePanel", false); } set { SetBoolProperty("ShowTitlePanel", false, value); } }
    }
    public partial class GridColumnDateRangePeriodsSettings {
        public int RepeatColumns { get { return GetIntProperty("RepeatColumns", 1); } set { SetIntProperty("RepeatColumns", 1, value); } }
    }
    /// <summary>The customization dialog's texts of a grid view.</summary>
    public partial class ASPxGridViewTextSettings {
        public string GetCustDialogSortTab() { return "Sorting"; }
        public string GetCustDialogGroupTab() { return "Grouping"; }
        public string GetCustDialogFilterTab() { return "Filtering"; }
        public string GetCustDialogColumnChooserTab() { return "Column Chooser"; }
        public string GetCustDialogSortPageEmptyDragArea() { return "Drag a column here to sort by it"; }
        public string GetCustDialogGroupPageEmptyDragArea() { return "Drag a column here to group by it"; }
        public string GetCustDialogSortPageListArea() { return "Sorted columns"; }
        public string GetCustDialogGroupPageListArea() { return "Grouped columns"; }
    }
    /// <summary>One value a header filter offers: its text and the value the client sends back.</summary>
    public partial class FilterValue {
        public FilterValue() { }
        public FilterValue(string displayText, string value) { DisplayText = displayText; Value = value; }
        public string DisplayText { get; set; }
        public string Value { get; set; }
        /// <summary>The value as the list item carries it (html-encoded).</summary>
        public string HtmlValue { get { return System.Web.HttpUtility.HtmlEncode(Value ?? string.Empty); } }
    }
    /// <summary>The values a column's header filter lists: the column's distinct values among the grid's rows; a value is active when it is in the column's filter.</summary>
    public partial class GridHeaderFilterHelper {
        public GridHeaderFilterHelper(IWebGridDataColumn column, bool includeFilteredOut) { Column = column; IncludeFilteredOut = includeFilteredOut; }
        protected IWebGridDataColumn Column { get; private set; }
        protected bool IncludeFilteredOut { get; private set; }
        protected WebDataProxy DataProxy { get { ASPxGridBase grid = GetGrid(Column as WebColumnBase); return grid != null ? grid.DataProxy : null; } }
        static ASPxGridBase GetGrid(WebColumnBase column) {
            GridViewColumn gridViewColumn = column as GridViewColumn;
            if(gridViewColumn != null) return gridViewColumn.Grid;
            return column != null && column.Collection != null ? column.Collection.Owner as ASPxGridBase : null;
        }
        public List<FilterValue> FilterValues {
            get {
                List<FilterValue> result = new List<FilterValue>();
                if(DataProxy == null) return result;
                HashSet<string> seen = new HashSet<string>();
                for(int i = 0; i < DataProxy.VisibleRowCount; i++) {
                    object value = DataProxy.GetRowValue(i, Column.FieldName);
                    string text = value == null ? string.Empty : Convert.ToString(value, System.Globalization.CultureInfo.CurrentCulture);
                    if(seen.Add(text)) result.Add(new FilterValue(text, text));
                }
                return result.OrderBy(v => v.DisplayText, StringComparer.CurrentCulture).ToList();
            }
        }
        /// <summary>Whether the column's filter expression names the value.</summary>
        public bool IsFilterValueActive(FilterValue value) {
            string filter = Column != null && Column.BaseAdapter != null ? Column.BaseAdapter.FilterExpression : null;
            return !string.IsNullOrEmpty(filter) && value != null && !string.IsNullOrEmpty(value.Value) && filter.Contains("'" + value.Value.Replace("'", "''") + "'");
        }
    }
    public partial class ASPxWebControl {
        /// <summary>Makes the control (unless skipSelf) and all its descendants build their children.</summary>
        protected static void EnsureChildControlsRecursive(Control control, bool skipSelf) { RenderUtils.EnsureChildControlsRecursive(control, skipSelf); }
    }
    public partial class MenuItem {
        /// <summary>A control inside the item's template container.</summary>
        public Control FindControl(string id) {
            ASPxMenuBase menu = Menu;
            Control container = menu != null ? menu.FindControl(menu.GetItemTemplateContainerID(this)) : null;
            return container != null ? container.FindControl(id) : null;
        }
    }
    public abstract partial class ASPxMenuBase {
        public ASPxWebControl ParentSkinOwner { get; set; }
        protected internal bool EnableClientSideAPIInternal { get; set; }
    }
    public partial class ASPxPopupMenu {
        /// <summary>Whether the menu opens as the page's context menu (on right click of its element).</summary>
        public bool IsContextMenu { get; set; }
    }
    public abstract partial class ASPxTabControlBase {
        public ASPxWebControl ParentSkinOwner { get; set; }
    }
    /// <summary>Whether a header filter's list shows its search box.</summary>
    public enum GridHeaderFilterListBoxSearchUIVisibility { Default, Visible, Hidden }
}

namespace DevExpress.Web.Internal {
    public partial class GridColumnHelper {
        /// <summary>All the grid's visible columns in their visible order.</summary>
        public IEnumerable<WebColumnBase> AllVisibleColumns { get { return AllColumns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex < 0 ? int.MaxValue : c.VisibleIndex); } }
        /// <summary>A column's place among all the grid's columns.</summary>
        public int GetColumnGlobalIndex(object column) { return AllColumns.ToList().IndexOf(column as WebColumnBase); }
        /// <summary>The data columns whose auto-filter editor the filter row does not show (all of them when the filter row is hidden).</summary>
        public List<WebColumnBase> GetInsufficientAutoFilterColumns(bool showFilterRow) {
            return AllColumns.Where(c => c is IWebGridDataColumnBase && (!showFilterRow || !c.Visible)).ToList();
        }
    }
}

namespace DevExpress.Web.Data {
    /// <summary>The rows a grid shows: a list of data items paged by the grid, with the editing row, the selection and the parent group rows of the page.</summary>
    public partial class WebDataProxy {
        IList rows = new object[0];
        readonly WebDataSelection selection;
        int pageSize = 10;
        public WebDataProxy() { selection = new WebDataSelection(this); EditingRowVisibleIndex = -1; }
        /// <summary>The data items, in the order the grid shows them.</summary>
        public IList Rows { get { return rows; } set { rows = value ?? new object[0]; } }
        public string KeyFieldName { get; set; }
        public int PageSize { get { return pageSize; } set { pageSize = value; } }
        public int PageIndex { get; set; }
        public int VisibleRowCount { get { return rows.Count; } }
        public int PageCount { get { return PageSize <= 0 ? 1 : Math.Max(1, (VisibleRowCount + PageSize - 1) / PageSize); } }
        public int VisibleStartIndex { get { return PageSize <= 0 ? 0 : Math.Min(PageIndex * PageSize, VisibleRowCount); } }
        public int VisibleRowCountOnPage { get { return PageSize <= 0 ? VisibleRowCount : Math.Max(0, Math.Min(PageSize, VisibleRowCount - VisibleStartIndex)); } }
        public int EditingRowVisibleIndex { get; set; }
        public bool IsNewRowEditing { get; set; }
        public bool IsEditing { get { return EditingRowVisibleIndex >= 0 || IsNewRowEditing; } }
        public bool IsRowEditing(int visibleIndex) { return visibleIndex >= 0 && visibleIndex == EditingRowVisibleIndex; }
        public void StartEdit(int visibleIndex) { IsNewRowEditing = false; EditingRowVisibleIndex = visibleIndex; }
        public void AddNewRow() { EditingRowVisibleIndex = -1; IsNewRowEditing = true; }
        public void CancelEdit() { EditingRowVisibleIndex = -1; IsNewRowEditing = false; }
        public WebDataSelection Selection { get { return selection; } }
        public bool HasCorrectKeyFieldName { get { return !string.IsNullOrEmpty(KeyFieldName) && VisibleRowCount > 0 && GetRowValue(0, KeyFieldName) != null; } }
        public object GetRow(int visibleIndex) { return visibleIndex >= 0 && visibleIndex < rows.Count ? rows[visibleIndex] : null; }
        /// <summary>A field's value of a row: a dictionary's entry, a data row's column or the item's property (null when the row or field is not there).</summary>
        public object GetRowValue(int visibleIndex, string fieldName) {
            object row = GetRow(visibleIndex);
            if(row == null || string.IsNullOrEmpty(fieldName)) return null;
            IDictionary dictionary = row as IDictionary;
            if(dictionary != null) return dictionary.Contains(fieldName) ? dictionary[fieldName] : null;
            System.Data.DataRowView rowView = row as System.Data.DataRowView;
            if(rowView != null) return rowView.Row.Table.Columns.Contains(fieldName) ? rowView[fieldName] : null;
            System.Data.DataRow dataRow = row as System.Data.DataRow;
            if(dataRow != null) return dataRow.Table.Columns.Contains(fieldName) ? dataRow[fieldName] : null;
            System.ComponentModel.PropertyDescriptor property = System.ComponentModel.TypeDescriptor.GetProperties(row).Find(fieldName, false);
            return property != null ? property.GetValue(row) : null;
        }
        /// <summary>The row's key: its key field's value, else its index.</summary>
        public object GetRowKeyValue(int visibleIndex) { return string.IsNullOrEmpty(KeyFieldName) ? (object)visibleIndex : GetRowValue(visibleIndex, KeyFieldName); }
        readonly List<int> parentRows = new List<int>();
        readonly Dictionary<int, int> rowLevels = new Dictionary<int, int>();
        readonly Dictionary<int, int> groupRowChildCounts = new Dictionary<int, int>();
        /// <summary>Marks a row as a group row of the given level with its child row count.</summary>
        public void SetGroupRow(int visibleIndex, int level, int childCount) { rowLevels[visibleIndex] = level; groupRowChildCounts[visibleIndex] = childCount; }
        /// <summary>Marks a group row, whose header lies on an earlier page, as a parent row of the current page.</summary>
        public void AddParentRow(int visibleIndex) { if(!parentRows.Contains(visibleIndex)) parentRows.Add(visibleIndex); }
        /// <summary>The page's parent group rows, outermost first.</summary>
        public List<int> GetParentRows() { return new List<int>(parentRows); }
        public bool HasParentRows { get { return parentRows.Count > 0; } }
        public int GetRowLevel(int visibleIndex) { int level; return rowLevels.TryGetValue(visibleIndex, out level) ? level : 0; }
        /// <summary>Whether a group row's children all lie on the current page.</summary>
        public bool IsGroupRowFitOnPage(int visibleIndex) {
            int count;
            if(!groupRowChildCounts.TryGetValue(visibleIndex, out count)) return true;
            return visibleIndex + count < VisibleStartIndex + VisibleRowCountOnPage;
        }
    }
    /// <summary>The selected rows of a grid, by key.</summary>
    public class WebDataSelection {
        readonly HashSet<object> keys = new HashSet<object>();
        public WebDataSelection(WebDataProxy proxy) { Proxy = proxy; }
        protected WebDataProxy Proxy { get; private set; }
        public int Count { get { return keys.Count; } }
        public bool IsRowSelected(int visibleIndex) { object key = Proxy.GetRowKeyValue(visibleIndex); return key != null && keys.Contains(key); }
        public void SetSelection(int visibleIndex, bool value) {
            object key = Proxy.GetRowKeyValue(visibleIndex);
            if(key == null) return;
            if(value) keys.Add(key); else keys.Remove(key);
        }
        public void UnselectAll() { keys.Clear(); }
        CheckState GetState(int start, int end) {
            int count = 0;
            for(int i = start; i < end; i++) if(IsRowSelected(i)) count++;
            if(count == 0 || end <= start) return CheckState.Unchecked;
            return count == end - start ? CheckState.Checked : CheckState.Indeterminate;
        }
        /// <summary>Whether all, some or none of the page's rows are selected.</summary>
        public CheckState IsSelectedAllRowsOnPage(int pageIndex) {
            int start = Proxy.PageSize <= 0 ? 0 : pageIndex * Proxy.PageSize;
            int end = Proxy.PageSize <= 0 ? Proxy.VisibleRowCount : Math.Min(start + Proxy.PageSize, Proxy.VisibleRowCount);
            return GetState(start, end);
        }
        public CheckState IsSelectedAllRows() { return GetState(0, Proxy.VisibleRowCount); }
    }
}
