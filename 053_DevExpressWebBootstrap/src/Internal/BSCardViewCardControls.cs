/*
 * Builds the server control trees for the parts of a Bootstrap card view card: the empty-card
 * body, footer, template-or-layout containers, the card form layout and the error container. Each
 * control gets a render helper and a card visible index. CreateControlHierarchy adds child
 * controls, and PrepareControlHierarchy later sets Bootstrap render elements and CSS classes on
 * them, so it depends on the create step having run first. The containers first offer the helper a
 * template; when the helper does not add one, they fall back to a BSCardViewCardLayout. That
 * layout builds a BootstrapFormLayout from the card or edit-form layout properties and fills each
 * item with display controls, editors or command buttons.
 */
using System.Web.UI;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Data;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;
namespace DevExpress.Web.Bootstrap.Internal
{
    /// <summary>
    /// Panel body shown in place of cards, with an optional New button above the grid's empty-data
    /// text.
    /// </summary>
    public class BSCardViewEmptyCardBody : BSCardViewCardControlBase
    {
        public BSCardViewEmptyCardBody(BootstrapCardViewRenderHelper renderHelper, int visibleIndex) : base(renderHelper, visibleIndex)
        {
        }
        protected override void CreateControlHierarchy()
        {
            if (RenderHelper.ShowNewButtonInEmptyCard())
            {
                // The wrapper div is added before the button is created, so a null button still
                // leaves an empty div in the output.
                var divButtonNew = RenderUtils.CreateDiv();
                Controls.Add(divButtonNew);

                // Passes -1 as the visible index because the button is not tied to an existing
                // card.
                var buttonControl = RenderHelper.CreateCommandButtonControl(GridCommandButtonType.New, -1, true);
                if (buttonControl != null)
                    divButtonNew.Controls.Add(buttonControl);
            }

            // The empty-data text always renders, whether or not the New button appears.
            var div = RenderUtils.CreateDiv();
            div.CssClass = RenderHelper.Styles.FlowLayoutEmptyCardWrapperClassName;
            div.Controls.Add(RenderUtils.CreateLiteralControl(Grid.SettingsText.GetEmptyDataRow()));

            Controls.Add(div);
        }
        protected override void PrepareControlHierarchy()
        {
            BootstrapRenderUtils.SetRenderElement(this, new[] {
                BootstrapRenderElement.PanelBody
            });
        }
    }
    /// <summary>
    /// Card footer that uses the footer template when one exists and otherwise falls back to a
    /// placeholder literal.
    /// </summary>
    public class BSCardViewCardFooter : BSCardViewCardControlBase
    {
        public BSCardViewCardFooter(BootstrapCardViewRenderHelper renderHelper, int visibleIndex) : base(renderHelper, visibleIndex)
        {
        }
        protected override void CreateControlHierarchy()
        {
            // A true result means the helper already added template content to this control, so
            // the default text is skipped.
            if (RenderHelper.AddCardFooterTemplateControl(VisibleIndex, this))
                return;

            Controls.Add(RenderUtils.CreateLiteralControl("Footer"));
        }
        protected override void PrepareControlHierarchy()
        {
            BootstrapRenderUtils.SetRenderElement(this, new[] {
                BootstrapRenderElement.PanelFooter
            });
            // Adds the CardFooter class on top of the panel-footer render element.
            RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetCssClassForRender("CardFooter"));
        }
    }
    /// <summary>
    /// Wraps a display card. It reports a root tag only when a card template is set.
    /// </summary>
    public class BSCardViewCardLayoutContainer : BSCardViewCardControlBase
    {
        public BSCardViewCardLayoutContainer(BootstrapCardViewRenderHelper renderHelper, int visibleIndex) : base(renderHelper, visibleIndex)
        {
        }
        protected bool HasCardTemplate { get { return RenderHelper.Grid.Templates.Card != null; } }
        protected override bool HasRootTag() { return HasCardTemplate; }
        protected override void CreateControlHierarchy()
        {
            // A false result from the template call means no card template content was added, so
            // the generated form layout is used instead.
            if (!RenderHelper.AddCardTemplateControl(VisibleIndex, this))
                Controls.Add(new BSCardViewCardLayout(RenderHelper, VisibleIndex));
        }
    }
    /// <summary>
    /// Edit-form counterpart of the card container. It never reports a root tag.
    /// </summary>
    public class BSCardViewEditCardLayoutContainer : BSCardViewCardControlBase
    {
        public BSCardViewEditCardLayoutContainer(BootstrapCardViewRenderHelper renderHelper, int visibleIndex) : base(renderHelper, visibleIndex)
        {
        }
        protected bool HasEditFormTemplate { get { return RenderHelper.Grid.Templates.EditForm != null; } }
        protected override bool HasRootTag()
        {
            return false;
        }
        protected override void CreateControlHierarchy()
        {
            // Falls back to a layout built in edit-form mode when the helper adds no edit-form
            // template.
            if (!RenderHelper.AddEditFormTemplateControl(this, VisibleIndex))
                Controls.Add(new BSCardViewCardLayout(RenderHelper, VisibleIndex, true));
        }
    }
    /// <summary>
    /// Renders one card as a BootstrapFormLayout, either in display mode or as an edit form. It
    /// also acts as the owner of its select checkbox and provides row values by field name for its
    /// visible index.
    /// </summary>
    public class BSCardViewCardLayout : BSCardViewCardControlBase, IBSInternalCheckBoxOwner, IValueProvider
    {
        /// <summary>
        /// Chains to the main constructor with createEditForm false, which gives a display card.
        /// </summary>
        public BSCardViewCardLayout(BootstrapCardViewRenderHelper renderHelper, int visibleIndex) : this(renderHelper, visibleIndex, false)
        {
        }
        public BSCardViewCardLayout(BootstrapCardViewRenderHelper renderHelper, int visibleIndex, bool createEditForm) : base(renderHelper, visibleIndex)
        {
            CreateEditForm = createEditForm;
        }
        protected WebDataProxy DataProxy { get { return Grid.DataProxy; } }
        protected GridColumnHelper ColumnHelper { get { return Grid.ColumnHelper; } }
        /// <summary>
        /// Selects between edit-form and display behaviour for layout properties, item content,
        /// command buttons and column spans throughout the class.
        /// </summary>
        protected bool CreateEditForm { get; private set; }
        protected override bool HasRootTag()
        {
            return false;
        }
        /// <summary>
        /// Written only by CreateSelectCheckBox and read through IBSInternalCheckBoxOwner.Enabled,
        /// so it stays false until a checkbox has been created.
        /// </summary>
        protected bool SelectCheckboxEnabled { get; set; }
        protected bool IsNewCardEditing { get { return DataProxy.IsNewRowEditing; } }
        /// <summary>
        /// False only when the helper requires a popup edit form and this is the edit form; every
        /// other combination postpones button clicks.
        /// </summary>
        protected bool PostponeButtonClick { get { return !RenderHelper.RequireRenderEditFormPopup || !CreateEditForm; } }
        protected CardViewFormLayoutProperties LayoutProperties
        {
            // The edit form reads EditFormLayoutProperties and a display card reads
            // CardLayoutProperties; CreateFormLayout may still fall back from these.
            get { return CreateEditForm ? Grid.EditFormLayoutProperties : Grid.CardLayoutProperties; }
        }
        protected BootstrapFormLayout FormLayout { get; private set; }
        protected override void CreateControlHierarchy()
        {
            // Order matters: CreateFormLayout assigns FormLayout and adds it to Controls, and only
            // then can its items be reset and filled with content.
            CreateFormLayout();
            FormLayout.ResetControlHierarchy();
            FormLayout.ForEach(CreateLayoutItemContent);
        }
        protected override void PrepareControlHierarchy()
        {
            // Relies on FormLayout having been set by CreateControlHierarchy.
            FormLayout.CssClasses.Assign(CssClassesFormLayout);
            FormLayout.ForEach(item => {
                CommandLayoutItem commandLayoutItem = item as CommandLayoutItem;
                if (commandLayoutItem != null)
                {
                    foreach (Control control in commandLayoutItem.Controls)
                    {
                        GridCommandColumnButtonControl buttonControl = control as GridCommandColumnButtonControl;
                        if (buttonControl != null)
                            buttonControl.CssClass = RenderUtils.CombineCssClasses(buttonControl.CssClass, CssClasses.GetCssClassForRender("CommandItem"));
                    }
                }
                if (CreateEditForm)
                {
                    BootstrapCardViewColumnLayoutItem layoutItem = item as BootstrapCardViewColumnLayoutItem;
                    // An edit-form column item with no span set at any breakpoint gets the grid's
                    // EditFormColumnSpan as its md span. For example, spans 0/0/0/0 with a setting
                    // of 6 give ColSpanMd = 6. Any nonzero span leaves the item unchanged.
                    if (layoutItem != null && layoutItem.ColSpanXs == 0 && layoutItem.ColSpanSm == 0 && layoutItem.ColSpanMd == 0 && layoutItem.ColSpanLg == 0)
                        layoutItem.ColSpanMd = Grid.SettingsEditing.EditFormColumnSpan;
                }
            });
        }
        protected virtual void CreateFormLayout()
        {
            // Column names are validated on the source properties before they are copied into the
            // new layout.
            LayoutProperties.ValidateLayoutItemColumnNames();
            FormLayout = new BootstrapFormLayout();
            FormLayout.ID = RenderHelper.GetCardLayoutID(VisibleIndex);
            // View state is disabled, so the layout is rebuilt from properties on each request
            // rather than restored.
            FormLayout.EnableViewState = false;
            FormLayout.Width = Unit.Percentage(100);
            FormLayout.Properties.DataOwner = LayoutProperties.DataOwner;
            // The client-side API is enabled only when batch editing or focused cells are allowed.
            FormLayout.EnableClientSideAPIInternal = RenderHelper.AllowBatchEditing || RenderHelper.AllowFocusedCell;
            FormLayout.Properties.Assign(LayoutProperties);

            // Fallback chain: the edit-form layout is used first, then the card layout when it has
            // no items, then a generated default layout when it is still empty.
            if (CreateEditForm && FormLayout.Items.IsEmpty)
                FormLayout.Properties.Assign(Grid.CardLayoutProperties);
            if (FormLayout.Items.IsEmpty)
            {
                FormLayoutProperties layout = Grid.GenerateDefaultLayout(false);
                FormLayout.Properties.Assign(layout);
            }
            // Raised after the item set is final and before the layout is added, so handlers
            // receive the properties that will actually be rendered.
            Grid.RaiseCardLayoutItemsCreated(
                new BootstrapCardViewCardLayoutItemsCreatedEventArgs(FormLayout.Properties, VisibleIndex));
            Controls.Add(FormLayout);
        }
        protected virtual void CreateLayoutItemContent(LayoutItemBase item)
        {
            // Dispatches on the item type; items that are neither command nor column items get no
            // content here.
            CommandLayoutItem commandItem = item as CommandLayoutItem;
            if (commandItem != null)
                CreateCommandControl(commandItem);
            CardViewColumnLayoutItem columnItem = item as CardViewColumnLayoutItem;
            if (columnItem != null)
                CreateColumnControl(columnItem);
        }
        protected virtual void CreateColumnControl(CardViewColumnLayoutItem item)
        {
            CardViewColumn column = item.Column;
            // An edit form gets editors. A display card gets a display control, the static
            // form-control class and the conditional-format cell style for this card.
            if (CreateEditForm)
                CreateEditorControl(item, column);
            else
            {
                CreateColumnDisplayControl(item, column);
                if (item is IBootstrapLayoutItem)
                    ((IBootstrapLayoutItem)item).CssClasses.Control = BootstrapRenderUtils.RenderElementCssClasses[BootstrapRenderElement.FormControlStatic].ToString();
                item.NestedControlCellStyle.CopyFrom(RenderHelper.GetConditionalFormatCellStyle(column, VisibleIndex));
            }
        }
        protected void CreateEditorControl(CardViewColumnLayoutItem layoutItem, CardViewColumn column)
        {
            // A template, when the helper adds one, replaces the editor. An item with a null
            // column gets no editor.
            if (RenderHelper.AddEditItemTemplateControl(VisibleIndex, column, layoutItem))
                return;
            if (column != null)
                RenderHelper.CreateEditor(VisibleIndex, column, layoutItem.NestedControlContainer,
                    EditorInplaceMode.EditForm, layoutItem.GetRowSpan(), true);
        }
        protected void CreateColumnDisplayControl(CardViewColumnLayoutItem layoutItem, CardViewColumn column)
        {
            // Same template-first rule as editors. Without a template and without a column, the
            // item stays empty.
            if (RenderHelper.AddDataItemTemplateControl(VisibleIndex, column, layoutItem))
                return;
            if (column != null)
                RenderHelper.AddDisplayControlToDataCell(layoutItem.NestedControlContainer, column, VisibleIndex, this);
        }
        /// <summary>
        /// Card command items get buttons only in display mode, and edit-mode command items only in
        /// the edit form. The other combination gets a non-breaking space instead. Every Bootstrap
        /// item gets the dxbs-cmd-item class.
        /// </summary>
        protected virtual void CreateCommandControl(CommandLayoutItem layoutItem)
        {
            CardViewCommandLayoutItem layoutCommandItem = layoutItem as CardViewCommandLayoutItem;
            if (layoutCommandItem != null)
            {
                if (!CreateEditForm)
                    CreateCommandButtons(layoutCommandItem);
                else
                    layoutCommandItem.Controls.Add(RenderUtils.CreateLiteralControl("&nbsp;"));

            }
            EditModeCommandLayoutItem editModeCommandItem = layoutItem as EditModeCommandLayoutItem;
            if (editModeCommandItem != null)
            {
                if (CreateEditForm)
                    CreateEditCommandButtons(editModeCommandItem);
                else
                    editModeCommandItem.Controls.Add(RenderUtils.CreateLiteralControl("&nbsp;"));
            }
            if (layoutItem is IBootstrapLayoutItem)
                ((IBootstrapLayoutItem)layoutItem).CssClasses.Item = "dxbs-cmd-item";
        }
        /// <summary>
        /// Buttons are added in a fixed order: select checkbox, Edit, New, Delete, Select, then the
        /// custom buttons in collection order.
        /// </summary>
        protected virtual void CreateCommandButtons(CardViewCommandLayoutItem layoutItem)
        {
            if (layoutItem.ShowSelectCheckbox)
                CreateCommandButtonControl(layoutItem, GridCommandButtonType.SelectCheckbox);
            if (layoutItem.ShowEditButton)
                CreateCommandButtonControl(layoutItem, GridCommandButtonType.Edit);
            if (layoutItem.ShowNewButton)
                CreateCommandButtonControl(layoutItem, GridCommandButtonType.New);
            if (layoutItem.ShowDeleteButton)
                CreateCommandButtonControl(layoutItem, GridCommandButtonType.Delete);
            if (layoutItem.ShowSelectButton)
                CreateCommandButtonControl(layoutItem, GridCommandButtonType.Select);
            foreach (BootstrapCardViewCustomCommandButton button in layoutItem.CustomButtons)
                CreateCustomCommandButtonControl(layoutItem, button);
        }
        protected virtual void CreateEditCommandButtons(EditModeCommandLayoutItem layoutItem)
        {
            if (layoutItem.ShowUpdateButton)
                CreateCommandButtonControl(layoutItem, GridCommandButtonType.Update);
            if (layoutItem.ShowCancelButton)
                CreateCommandButtonControl(layoutItem, GridCommandButtonType.Cancel);

            // The horizontal alignment is reset after the Update and Cancel buttons are added.
            layoutItem.HorizontalAlign = FormLayoutHorizontalAlign.NotSet;
        }
        protected virtual void CreateCommandButtonControl(CommandLayoutItem layoutItem, GridCommandButtonType buttonType)
        {
            // CanShowCommandButton decides visibility from the edit-form flag and the card's
            // editing state before any control is built.
            if (!CanShowCommandButton(buttonType))
                return;
            WebControl buttonControl = null;
            // The select checkbox is built locally and every other type is built by the render
            // helper. A null result from either is dropped by AddCommandButtonControl.
            if (buttonType == GridCommandButtonType.SelectCheckbox)
                buttonControl = CreateSelectCheckBox(layoutItem);
            else
                buttonControl = RenderHelper.CreateCommandButtonControl(layoutItem, buttonType, VisibleIndex, PostponeButtonClick);
            AddCommandButtonControl(layoutItem, buttonControl);
        }
        protected virtual void CreateCustomCommandButtonControl(CommandLayoutItem layoutItem, BootstrapCardViewCustomCommandButton button)
        {
            // The editing state of this card is passed to the initialize event so handlers can
            // decide visibility.
            bool isEdit = RenderHelper.DataProxy.IsRowEditing(VisibleIndex);
            BootstrapCardViewCustomCommandButtonEventArgs eventArgs =
                new BootstrapCardViewCustomCommandButtonEventArgs(button, VisibleIndex, isEdit);
            Grid.RaiseCustomButtonInitialize(eventArgs);
            // Only an explicit False hides the button; both True and Default add it.
            switch (eventArgs.Visible)
            {
                case DefaultBoolean.False:
                    break;
                case DefaultBoolean.True:
                default:
                    AddCommandButtonControl(layoutItem, new BootstrapCardViewCommandColumnButtonControl(eventArgs, Grid,
                        new GetCommandColumnButtonClickHandlerArgs(RenderHelper.Scripts.GetCustomButtonFuncArgs),
                        PostponeButtonClick));
                    break;
            }
        }
        protected virtual BootstrapInternalCheckBoxControl CreateSelectCheckBox(CommandLayoutItem layoutItem)
        {
            // No checkbox is created in the edit form, and none is created when the initialize
            // handler sets Visible to false.
            if (CreateEditForm)
                return null;
            var eventArgs = RenderHelper.CreateGridCommandButtonEventArgs(layoutItem as CardViewCommandLayoutItem,
                GridCommandButtonType.SelectCheckbox, string.Empty, null, null, VisibleIndex, CreateEditForm, GridCommandButtonRenderMode.Default);
            Grid.RaiseCommandButtonInitialize(eventArgs);
            if (!eventArgs.Visible)
                return null;
            var result = new BootstrapInternalCheckBoxControl(this);
            result.ID = RenderHelper.GetSelectButtonId(VisibleIndex);
            // The data-toggle value is looked up in CommandToggles for the SelectCheckbox command
            // type.
            result.Attributes["data-toggle"] = BootstrapCardViewRenderHelper.CommandToggles[CardViewCommandButtonType.SelectCheckbox];
            // The checkbox is enabled only when the grid is enabled and the handler left the
            // button enabled.
            SelectCheckboxEnabled = RenderHelper.IsGridEnabled && eventArgs.Enabled;
            return result;
        }
        protected void AddCommandButtonControl(ContentPlaceholderLayoutItem layoutItem, WebControl buttonControl)
        {
            if (buttonControl != null)
                layoutItem.Controls.Add(buttonControl);
        }
        protected bool CanShowCommandButton(GridCommandButtonType buttonType)
        {
            switch (buttonType)
            {
                case GridCommandButtonType.New:
                case GridCommandButtonType.Edit:
                case GridCommandButtonType.Delete:
                case GridCommandButtonType.Select:
                case GridCommandButtonType.SelectCheckbox:
                    // Display commands are hidden in the edit form. They are also hidden when this
                    // card is being edited and DisplayEditingRow is set; for example, an edited
                    // card with DisplayEditingRow true shows no Edit button. Update and Cancel
                    // appear only in the edit form, and any other type returns false.
                    return !CreateEditForm && !(RenderHelper.IsCardEditing(VisibleIndex) && Grid.SettingsEditing.DisplayEditingRow);
                case GridCommandButtonType.Update:
                case GridCommandButtonType.Cancel:
                    return CreateEditForm;
            }
            return false;
        }
        string IBSInternalCheckBoxOwner.LabelText { get { return string.Empty; } }
        /// <summary>
        /// Checked state comes from the data proxy's row selection for this card's visible index.
        /// </summary>
        CheckState IBSInternalCheckBoxOwner.CheckState { get { return DataProxy.Selection.IsRowSelected(VisibleIndex) ? CheckState.Checked : CheckState.Unchecked; } }
        /// <summary>
        /// Renders a radio input when only a single item may be selected, otherwise a checkbox.
        /// </summary>
        string IBSInternalCheckBoxOwner.InputType { get { return RenderHelper.AllowSelectSingleItemOnly ? "radio" : "checkbox"; } }
        string IBSInternalCheckBoxOwner.InputID { get { return string.Empty; } }
        bool IBSInternalCheckBoxOwner.Enabled { get { return SelectCheckboxEnabled; } }
        bool IBSInternalCheckBoxOwner.InlineMode { get { return true; } }
        bool IBSInternalCheckBoxOwner.HideText { get { return true; } }
        ASPxEdit IBSInternalCheckBoxOwner.CheckEdit { get { return null; } }
        string IBSInternalCheckBoxOwner.Icon { get { return null; } }
        object IValueProvider.GetValue(string fieldName)
        {
            // Returns the value of the named field from this card's row, looked up by visible
            // index.
            return DataProxy.GetRowValue(VisibleIndex, fieldName);
        }
    }
    /// <summary>
    /// Shows the editing error text on a danger background. The text div is always created, but it
    /// stays empty during batch editing.
    /// </summary>
    public class BSCardViewCardErrorContainer : BSCardViewCardControlBase
    {
        public BSCardViewCardErrorContainer(BootstrapCardViewRenderHelper renderHelper, int visibleIndex) : base(renderHelper, visibleIndex)
        {
        }
        protected WebControl ErrorTextContainer { get; private set; }
        protected override void CreateControlHierarchy()
        {
            ErrorTextContainer = RenderUtils.CreateDiv();
            Controls.Add(ErrorTextContainer);
            if (!RenderHelper.AllowBatchEditing)
                ErrorTextContainer.Controls.Add(RenderUtils.CreateLiteralControl(RenderHelper.EditingErrorText));
        }
        protected override void PrepareControlHierarchy()
        {
            BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Background, BootstrapRenderOption.Danger, false);
            RenderUtils.AppendDefaultDXClassName(this, RenderHelper.Styles.ErrorCardErrorContainerClassName);
            // The fixed ID is assigned in the prepare step on the div created in
            // CreateControlHierarchy.
            ErrorTextContainer.ID = "DXEditingErrorItem";
        }
    }
}
