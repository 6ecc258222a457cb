/*
 * Supplies the Bootstrap grid's rendering choices by overriding the base render helper. It decides
 * which command button control, icon and event args to build, which table cell class fits each
 * column type, how editors and display controls are styled, and which header filter container a
 * column gets. Command buttons pass through the grid's CommandButtonInitialize event before a
 * control is made. CreateCommandButtonControl casts to the event args type that
 * CreateGridCommandButtonEventArgs creates. Several overrides turn base features off by returning
 * false or null for the context menu, full-size editors and customization dialog check box
 * properties.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data.Filtering;
using DevExpress.Data.Helpers;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapGridViewRenderHelper : GridViewRenderHelper {
        public BootstrapGridViewRenderHelper(BootstrapGridView grid)
            : base(grid) {
        }
        public new BootstrapGridView Grid {
            get { return (BootstrapGridView)base.Grid; }
        }
        public BootstrapGridViewPopupControlSettings SettingsPopup {
            get { return Grid.SettingsPopup; }
        }
        /// <summary>
        /// Maps each listed command button type to a fixed toggle name. Looking up an unlisted type
        /// with the indexer throws KeyNotFoundException.
        /// </summary>
        public static readonly Dictionary<GridCommandButtonType, string> CommandToggles = new Dictionary<GridCommandButtonType, string> {
            { GridCommandButtonType.Apply, "gridview-filterrow-apply" },
            { GridCommandButtonType.SearchPanelApply, "gridview-search-apply" },
            { GridCommandButtonType.CancelEdit, "gridview-cancelchanges" },
            { GridCommandButtonType.Clear, "gridview-filterrow-clear" },
            { GridCommandButtonType.SearchPanelClear, "gridview-search-clear" },
            { GridCommandButtonType.Delete, "gridview-datarow-delete" },
            { GridCommandButtonType.Edit, "gridview-datarow-edit" },
            { GridCommandButtonType.New, "gridview-newrow" },
            { GridCommandButtonType.Recover, "gridview-datarow-recover" },
            { GridCommandButtonType.Select, "gridview-datarow-select" },
            { GridCommandButtonType.SelectEditor, "gridview-datarow-selecteditor" },
            { GridCommandButtonType.UpdateEdit, "gridview-savechanges" },
            { GridCommandButtonType.HideAdaptiveDetail, "gridview-datarow-hideadaptivedetails" },
            { GridCommandButtonType.ShowAdaptiveDetail, "gridview-datarow-showadaptivedetails" },
            { GridCommandButtonType.CustomizationApply, "gridview-custdialog-apply" },
            { GridCommandButtonType.CustomizationClose, "gridview-custdialog-close" }
        };
        public const string CustomRowCommandToggle = "gridview-datarow-custom";
        public override GridCommandColumnButtonControl CreateCommandButtonControl(object owner, GridCommandButtonType buttonType, int visibleIndex, bool postponeClick) {
            GridCommandButtonSettings buttonSettings = GetCommandButtonSettings(buttonType);
            GridCommandButtonRenderMode renderType = GetCommandButtonRenderMode(owner as IWebGridCommandItemsOwner, buttonSettings);
            ImageProperties image = GetCommandButtonImage(buttonType, buttonSettings);
            string text = buttonSettings.Text;
            // A null or empty configured text falls back to the grid's text settings, which are
            // also told whether batch editing is allowed.
            if(string.IsNullOrEmpty(text)) text = Grid.SettingsText.GetCommandButtonText(buttonType, AllowBatchEditing);
            // The new row counts as being edited only while the data proxy reports new-row editing
            // and the index equals this exact constant. IsRowEditing is asked only for indexes of
            // zero or more, so any other negative index never counts as an editing row.
            bool isNewRowEditing = DataProxy.IsNewRowEditing && visibleIndex == -2147483647;
            bool isEditingRow = isNewRowEditing || (visibleIndex >= 0 && DataProxy.IsRowEditing(visibleIndex));
            ButtonControlStyles style = new ButtonControlStyles(null);
            style.CopyFrom(buttonSettings.Styles);

            // The cast holds because CreateGridCommandButtonEventArgs below creates
            // BootstrapGridViewCommandButtonEventArgs. An owner that is not a
            // BootstrapGridViewCommandColumn reaches the args as null.
            var args = (BootstrapGridViewCommandButtonEventArgs)CreateGridCommandButtonEventArgs(owner, buttonType, text, image, style, visibleIndex, isEditingRow, renderType);
            Grid.RaiseCommandButtonInitialize(args);

            // Initialize handlers can hide the button, and then no control is made and the caller
            // gets null.
            if(!args.Visible) return null;
            // An Edit button on a row already in edit mode is rendered as a disabled but focusable
            // button instead of the regular command button. Both the type and the editing flag are
            // read from the args.
            if (args.CommandButtonType == GridCommandButtonType.Edit && args.IsEditingRow)
                return new BootstrapGridCommandDisabledFocusableButton(args, Grid, GetCommandButtonClickHandlerArgs(buttonType), postponeClick);

            return new BootstrapGridViewCommandColumnButtonControl(args, Grid, GetCommandButtonClickHandlerArgs(buttonType), postponeClick);
        }
        protected override ImageProperties GetCommandButtonImage(GridCommandButtonType buttonType, GridCommandButtonSettings buttonSettings) {
            var result = new ImageProperties();
            // Only the Button render mode gets built-in icons, and only for the two adaptive
            // detail buttons and the two customization dialog buttons. Every other case starts
            // from a blank ImageProperties.
            if (buttonSettings.RenderMode == GridCommandButtonRenderMode.Button) {
                if (buttonType == GridCommandButtonType.HideAdaptiveDetail)
                    result.SpriteProperties.CssClass = Grid.CssClasses.GetIconCssClassForRender("IconHideAdaptiveDetailButton");
                if (buttonType == GridCommandButtonType.ShowAdaptiveDetail)
                    result.SpriteProperties.CssClass = Grid.CssClasses.GetIconCssClassForRender("IconShowAdaptiveDetailButton");
                if (buttonType == GridCommandButtonType.CustomizationApply)
                    result.SpriteProperties.CssClass = Grid.CssClasses.GetIconCssClassForRender("IconCustomizationDialogApply");
                if (buttonType == GridCommandButtonType.CustomizationClose)
                    result.SpriteProperties.CssClass = Grid.CssClasses.GetIconCssClassForRender("IconCustomizationDialogClose");
            }
            // The settings image is copied in last, on top of any icon class chosen above.
            result.CopyFrom(buttonSettings.Image);
            return result;
        }
        public override List<object> GetCustDialogCheckBoxProperties() {
            return null;
        }
        protected override EditorsFactory CreateEditorsFactory() {
            return new BootstrapGridViewEditorsFactory(Grid);
        }
        protected internal override ASPxGridCommandButtonEventArgs CreateGridCommandButtonEventArgs(object buttonOwner, GridCommandButtonType buttonType, string text, ImageProperties image, ButtonControlStyles style, int visibleIndex, bool isEditingRow, GridCommandButtonRenderMode renderType) {
            return new BootstrapGridViewCommandButtonEventArgs(buttonOwner as BootstrapGridViewCommandColumn, buttonType, text, image, style, visibleIndex, isEditingRow, renderType);
        }
        protected internal override bool NeedWrapHiglightTextInSpan { get { return false; } }
        public override bool RequireRenderContextMenu {
            get { return false; }
        }
        protected override TableCell CreateContentCell(System.Web.UI.WebControls.TableRow row, GridViewColumn column, int index, int visibleRowIndex) {
            // The row must be a BSGridViewTableDataRow or the cast throws. Its tree node level
            // feeds the border decisions for each cell type.
            var tableRow = (BSGridViewTableDataRow) row;
            // Data columns are checked before command and band columns. Any other column type gets
            // a plain table cell.
            if(column is GridViewDataColumn)
                return new BSGridViewTableDataCell(this, tableRow, column as GridViewDataColumn, visibleRowIndex, ShouldRemoveLeftBorder(index, tableRow.VisualTreeNodeLevel), ShouldRemoveRightBorder(index, tableRow.VisualTreeNodeLevel));
            if (column is GridViewCommandColumn)
                return new BSGridViewTableCommandCell(this, tableRow, column as GridViewCommandColumn, visibleRowIndex, ShouldRemoveLeftBorder(index, tableRow.VisualTreeNodeLevel), ShouldRemoveRightBorder(index, tableRow.VisualTreeNodeLevel));
            if (column is GridViewBandColumn)
                return new BSGridViewTableEmptyBandCell(this, column, visibleRowIndex, ShouldRemoveLeftBorder(index, tableRow.VisualTreeNodeLevel), ShouldRemoveRightBorder(index, tableRow.VisualTreeNodeLevel));
            return RenderUtils.CreateTableCell();
        }
        protected override TableCell CreateInlineEditorCell(GridViewColumn column, int index, int visibleRowIndex) {
            // Only command and data columns get inline editing cells; other column types fall
            // through to a plain table cell.
            if(column is GridViewCommandColumn)
                return new BSGridViewTableCommandCell(this, column as GridViewCommandColumn, visibleRowIndex, ShouldRemoveLeftBorder(index), ShouldRemoveRightBorder(index));
            else
            if(column is GridViewDataColumn)
                return new BSGridViewTableInlineEditorCell(this, column as GridViewDataColumn, visibleRowIndex, ShouldRemoveLeftBorder(index), ShouldRemoveRightBorder(index));
            return RenderUtils.CreateTableCell();
        }
        public override void ApplyEditorSettings(ASPxEditBase baseEditor, IWebGridDataColumn column) {
            base.ApplyEditorSettings(baseEditor, column);
            // This runs after the base settings, so the grid's editor CSS classes are assigned
            // last.
            if (baseEditor is IBootstrapEditorCssClassesOwner)
                ((IBootstrapEditorCssClassesOwner)baseEditor).CssClasses.Assign(Grid.CssClassesEditor);
            var checkBox = baseEditor as BootstrapCheckBox;
            if (checkBox != null) {
                // Both inline flags are true only in Inline editing mode, and the check box is
                // disabled for read-only columns.
                checkBox.HideTextOnEmptyLabel = Grid.SettingsEditing.Mode == GridViewEditingMode.Inline;
                checkBox.SettingsBootstrap.InlineMode = Grid.SettingsEditing.Mode == GridViewEditingMode.Inline;
                checkBox.Enabled = !column.ReadOnly;
            }
        }
        protected override bool RequireFullEditorHeight(ASPxEditBase editor, int parentRowSpan) {
            return false;
        }
        protected override bool RequireFullEditorWidth(ASPxEditBase editor, bool insideFormLayout) {
            return false;
        }
        public override ASPxWebControlBase CreateHeaderFilterContainer(IWebGridDataColumn column, bool includeFilteredOut) {
            if(column.Adapter.IsDateRangeHeaderFilterMode) 
                return new BSGridFilterByDateRangeContainer(column, includeFilteredOut);
            else
                return new BSGridFilterByValueContainer(column, includeFilteredOut);
        }
        public ASPxWebControlBase CreateHeaderFilterHeaderContainer(IWebGridDataColumn column, bool includeFilteredOut) {
            // Only date-range columns get a header container; for every other column the caller
            // receives null.
            if(column.Adapter.IsDateRangeHeaderFilterMode)
                return new BSGridFilterByDateRangeHeaderContainer(this, column, includeFilteredOut);
            return null;
        }       
        protected override TableCell CreateGridTableCell(bool removeLeftBorder, bool removeRightBorder) {
            // Both border flags are ignored here, and each grid table cell is a BSGridTableCell
            // bound to this helper.
            return new BSGridTableCell(this);
        }
        protected override TableCell CreateTemplateCell(System.Web.UI.WebControls.TableRow row, int spanCount) {
            // The caller gets a cell already attached to the row, spanning spanCount columns.
            TableCell result = new InternalTableCell();
            result.ColumnSpan = spanCount;
            row.Cells.Add(result);
            return result;
        }
        protected override string CreateHighlightHTMLFormat() {
            // The highlighted text fills the placeholder, so abc becomes <mark>abc</mark>.
            return "<mark>{0}</mark>";
        }
        public bool HasAnySelectButton {
            // True when any visible command column shows a select button, and false when there are
            // no visible command columns.
            get { return ColumnHelper.AllVisibleColumns.OfType<GridViewCommandColumn>().Any(c => c.ShowSelectButton); }
        }
        protected internal override EditPropertiesBase CreatePropertiesByDataType(Type type) {
            return BootstrapEditRegistrationInfo.CreatePropertiesByDataType(type);
        }
        protected internal override EditPropertiesBase CreateProperties(string editType) {
            return BootstrapEditRegistrationInfo.CreateProperties(editType);
        }
        protected override Control CreateDataCellDisplayControl(IWebGridDataColumn column, int visibleIndex, IValueProvider row) {
            Control result = base.CreateDataCellDisplayControl(column, visibleIndex, row);
            // A check box display control that shows its check box is enabled only when four
            // conditions all hold: batch editing is allowed, the column is not read-only, its edit
            // form visibility is not explicitly False, and it shows its editor in batch edit mode.
            // Otherwise it is disabled.
            if(result is BootstrapCheckEditDisplayControl) {
                BootstrapGridViewDataColumn dataColumn = column as BootstrapGridViewDataColumn;
                BootstrapCheckEditDisplayControl bootstrapChecklEditDisplayControl = result as BootstrapCheckEditDisplayControl;
                if(bootstrapChecklEditDisplayControl.ShowCheckBoxControl) {
                    bootstrapChecklEditDisplayControl.Enabled = AllowBatchEditing && !column.ReadOnly && dataColumn.SettingsEditForm.Visible != DefaultBoolean.False && dataColumn.Settings.ShowEditorInBatchEditMode;
                }
            }
            // Hyperlink display controls take their CSS class from the grid's editor CSS classes.
            if (result is BootstrapHyperLinkDisplayControl) {
                ((BootstrapHyperLinkDisplayControl) result).CssClass = Grid.CssClassesEditor.GetHyperlinkDisplayControlCssClass();
            }
            return result;
        }
    }
}
