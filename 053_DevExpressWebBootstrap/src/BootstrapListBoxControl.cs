/*
 * Builds the server-side control tree for a Bootstrap list box. The tree has an optional caption,
 * an optional wrapping div that holds the filtering and select-all controls, a ul of item
 * controls, and an error text control. BootstrapListBoxControl creates its children in
 * CreateControlHierarchy and caches them in fields. PrepareControlHierarchy later reads those
 * fields to assign attributes, classes and Bootstrap render elements, so creation must come first.
 * Each visible item becomes a BootstrapListBoxItemControl, which renders as a link or, in
 * check-column mode, as a checkbox block. BootstrapListBoxSampleItemControl pads the list with
 * placeholder rows up to Rows. The same classes render both a standalone list box and a list shown
 * inside a drop-down, and many branches pick markup by that distinction.
 */
using System;
using System.Linq;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Renders one BootstrapListBox. Its own outer div is emitted only when HasRootTag is true;
    /// otherwise the list box attributes land on the container div or the ul.
    /// </summary>
    public class BootstrapListBoxControl : ASPxInternalWebControl {
        public BootstrapListBoxControl(BootstrapListBox listBox) {
            ListBox = listBox;
        }
        protected BootstrapListBox ListBox { get; private set; }
        /// <summary>
        /// The outer div exists only for a standalone list box that needs an error frame, because
        /// the error frame class and error state are put on this element.
        /// </summary>
        protected override bool HasRootTag() {
            return ListBox.IsStandAlone() && ((ASPxEdit)ListBox).IsErrorFrameRequired;
        }
        protected override System.Web.UI.HtmlTextWriterTag TagKey {
            get { return HtmlTextWriterTag.Div; }
        }
        protected bool HasFilteringControl {
            get { return ListBox.IsFilteringControlRequired(); }
        }
        protected bool HasSelectAllControl {
            get { return ListBox.IsSelectAllEnabled(); }
        }
        /// <summary>
        /// One wrapping div is created when either the filter or the select-all UI is present, so
        /// both sit above the list inside the same panel.
        /// </summary>
        protected bool HasListContainer {
            get { return HasFilteringControl || HasSelectAllControl; }
        }
        protected WebControl CaptionControl { get; set; }
        protected WebControl ListControl { get; set; }
        protected WebControl ListContainer { get; set; }
        protected BootstrapListBoxFilteringControl FilteringControl { get; set; }
        protected BootstrapListBoxSelectAllControl SelectAllControl { get; set; }
        /// <summary>
        /// Resets the cached children before the hierarchy is rebuilt. The prepare methods treat
        /// null as "this part was not created", so stale references would style detached controls.
        /// </summary>
        protected override void ClearControlFields() {
            CaptionControl = null;
            ListContainer = null;
            ListControl = null;
            FilteringControl = null;
            SelectAllControl = null;
            base.ClearControlFields();
        }
        protected override void CreateControlHierarchy() {
            // A caption is created only for a standalone list box with a non-empty Caption. The
            // caption text and both marks are HTML-encoded before they reach the caption control.
            if(ListBox.IsStandAlone() && !string.IsNullOrEmpty(((ASPxEditBase)ListBox).Caption)) {
                CaptionControl = new BootstrapEditCaptionControl(((ASPxWebControl)ListBox).HtmlEncode(ListBox.GetActualCaption()), "", ListBox.CaptionSettings.Hidden, ((ASPxWebControl)ListBox).HtmlEncode(ListBox.GetRequiredMark()), ((ASPxWebControl)ListBox).HtmlEncode(ListBox.GetOptionalMark()));
            }
            // The order of Controls.Add sets the render order. With Before, the caption is added
            // first; otherwise it is added last, after the list and the error text.
            bool isCaptionBeforeList = ListBox.CaptionSettings.Position == BootstrapCaptionPosition.Before;
            if(CaptionControl != null) {
                if(isCaptionBeforeList)
                    Controls.Add(CaptionControl);
            }
            // The filtering control is added before the select-all control, so it renders above it
            // inside the container.
            if(HasListContainer) {
                ListContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
                if(HasFilteringControl) {
                    FilteringControl = new BootstrapListBoxFilteringControl(ListBox);
                    ListContainer.Controls.Add(FilteringControl);
                }
                if(HasSelectAllControl) {
                    SelectAllControl = new BootstrapListBoxSelectAllControl(ListBox);
                    ListContainer.Controls.Add(SelectAllControl);
                }
                Controls.Add(ListContainer);
            }
            // Must run after the container is built, because CreateListControl attaches the ul to
            // ListContainer whenever that field is set.
            CreateListControl();
            // Error text is added only when an error frame is required and the display mode is not
            // None.
            if(((ASPxEdit)ListBox).IsErrorFrameRequired && ListBox.ValidationSettings.ErrorDisplayMode != ErrorDisplayMode.None) {
                Controls.Add(new BootstrapEditErrorTextControl(ListBox));
            }
            if(CaptionControl != null && !isCaptionBeforeList)
                Controls.Add(CaptionControl);
        }
        /// <summary>
        /// Builds the ul. When virtual rendering is enabled, no real items are added here and
        /// visibleItemsCount stays 0.
        /// </summary>
        protected void CreateListControl() {
            ListControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Ul);
            int visibleItemsCount = 0;
            if(!ListBox.IsItemsVirtualRenderingEnabled()) {
                var visibleItems = (BootstrapListEditItemCollection)ListBox.Properties.VisibleItems;
                visibleItemsCount = visibleItems.Count;
                foreach(BootstrapListEditItem item in visibleItems) {
                    var control = CreateItemControl(item);
                    ListControl.Controls.Add(control);
                }
            }
            // Pads a standalone list to Rows entries. For example, Rows = 5 with 3 visible items
            // adds 2 sample rows, and with virtual rendering all 5 rows are samples. When there
            // are more items than Rows, nothing is added; the item control marks the surplus items
            // as hidden rows instead.
            if(ListBox.IsStandAlone() && ListBox.Rows > 0 && visibleItemsCount < ListBox.Rows) {
                for(var i = visibleItemsCount; i < ListBox.Rows; i++) {
                    ListControl.Controls.Add(CreateSampleItemControl());
                }
            }
            (ListContainer ?? this as Control).Controls.Add(ListControl);
        }
        /// <summary>
        /// An item counts as enabled only when the list box is both Enabled and ClientEnabled.
        /// </summary>
        protected WebControl CreateItemControl(BootstrapListEditItem item) {
            var controlCssClasses = ListBox.CssClasses;
            WebControl control = new BootstrapListBoxItemControl(item, ListBox.Properties, controlCssClasses.GetListBoxItemCssClass(), controlCssClasses.GetCheckBoxCssClass(),
                ListBox.Enabled && ListBox.ClientEnabled, ListBox.RenderHelper.ImageColumnExists, ListBox.IsAccessibilityCompliantRender(), ListBox.IsStandAlone());
            return control;
        }
        /// <summary>
        /// Same settings as a real item, except that accessibility-compliant rendering is always
        /// off for placeholders.
        /// </summary>
        protected WebControl CreateSampleItemControl() {
            var controlCssClasses = ListBox.CssClasses;
            return new BootstrapListBoxSampleItemControl(ListBox.Properties, controlCssClasses.GetListBoxItemCssClass(), controlCssClasses.GetCheckBoxCssClass(),
                ListBox.Enabled && ListBox.ClientEnabled, ListBox.RenderHelper.ImageColumnExists, false, ListBox.IsStandAlone());
        }
        /// <summary>
        /// AssignControlProperties runs first, so the element that carries the list box attributes
        /// is settled before the Bootstrap render elements are layered on.
        /// </summary>
        protected override void PrepareControlHierarchy() {
            AssignControlProperties();
            bool isStandAloneListBox = ListBox.IsStandAlone();
            bool isListBoxInListContainer = ListContainer != null;
            // Neither standalone nor wrapped in a container means the list is shown inside a
            // drop-down, so the ul is rendered as a drop-down menu.
            bool isRenderForDropDownMenu = !isStandAloneListBox && !isListBoxInListContainer;
            if(isStandAloneListBox)
                PrepareStandAloneControl();
            // Combo box lists skip the focus setup; the other lists get a tab index, access key
            // and aria label on the ul.
            if(!ListBox.IsComboBoxList) {
                PrepareFocusableControl();
            }
            if(isListBoxInListContainer) {
                BootstrapRenderUtils.SetRenderElement(ListContainer, BootstrapRenderElement.Panel);
                BootstrapRenderUtils.SetRenderElement(ListControl, BootstrapRenderElement.ListGroup, BootstrapRenderElement.ListGroupFlush);
            }
            if(isRenderForDropDownMenu) {
                if(ListBox.IsComboBoxList)
                    RenderUtils.AppendDefaultDXClassName(ListControl, ListBox.CssClasses.GetDefaultCssClass("DropDownWindow"));
                BootstrapRenderUtils.SetRenderElement(ListControl, BootstrapRenderElement.DropDownMenu);
            }
        }
        /// <summary>
        /// Picks one target element for attributes, visibility and the list box class. That is the
        /// root div when HasRootTag is true, else the container if present, else the ul.
        /// </summary>
        protected void AssignControlProperties() {
            var isStandAloneControlNeeded = HasRootTag();
            var isVisible = ListBox.IsClientVisible();
            RenderUtils.AssignAttributes(ListBox, isStandAloneControlNeeded ? this as WebControl : ListContainer ?? ListControl);
            if(isStandAloneControlNeeded) {
                // The root div is given tab index 0 and an empty access key, while
                // PrepareFocusableControl puts the real tab index and access key on the ul.
                TabIndex = 0;
                AccessKey = "";
                RenderUtils.SetVisibility(this, isVisible, true);
            } else {
                // Without a root div the caption is a sibling of the list, so its visibility has
                // to be set separately.
                if(CaptionControl != null)
                    RenderUtils.SetVisibility(CaptionControl, isVisible, true);
                RenderUtils.SetVisibility(ListContainer ?? ListControl, isVisible, true);
            }
            RenderUtils.AppendDefaultDXClassName(isStandAloneControlNeeded ? this as WebControl : ListContainer ?? ListControl, ListBox.CssClasses.GetListBoxCssClass());
        }
        protected void PrepareFocusableControl() {
            short tabIndex = ListBox.TabIndex;
            // The ul receives the TabIndex property only when the box is standalone or has no
            // container.
            bool isListControlFocusable = ListBox.IsStandAlone() || ListContainer == null;
            if(isListControlFocusable) {
                ListControl.TabIndex = tabIndex;
            }
            if(!ListBox.IsCheckColumnExists) {
                // Because && binds tighter than ||, the tabindex attribute is set either when the
                // tab index is 0 on a focusable ul or whenever a container exists.
                if(tabIndex == 0 && isListControlFocusable || ListContainer != null)
                    RenderUtils.SetAttribute(ListControl, "tabindex", 0, -1);
                ListControl.AccessKey = ListBox.AccessKey;
            }
            if(((ASPxWebControl)ListBox).IsAccessibilityCompliantRender()) {
                RenderUtils.SetStringAttribute(ListControl, "aria-label", AccessibilityUtils.ListBoxDescriptionText);
            }
        }
        /// <summary>
        /// In standalone mode the container is marked as a form control, and the ul is marked as
        /// both a form control and a list group.
        /// </summary>
        protected void PrepareStandAloneControl() {
            if(CaptionControl != null)
                RenderUtils.AppendDefaultDXClassName(CaptionControl, ListBox.CssClasses.GetCssClassForRender("Caption"));
            if(ListContainer != null) {
                BootstrapRenderUtils.SetRenderElement(ListContainer, BootstrapRenderElement.FormControl);
            }
            BootstrapRenderUtils.SetRenderElement(ListControl, BootstrapRenderElement.FormControl, BootstrapRenderElement.ListGroup);
            if(((ASPxEdit)ListBox).IsErrorFrameRequired) {
                PrepareErrorControls();
            }
        }
        protected void PrepareErrorControls() {
            RenderUtils.AppendDefaultDXClassName(this, "dxbs-edit-error-frame");
            // Because && binds first, the error state shows either in design mode with
            // ShowErrorFrame on, or whenever the box is invalid.
            bool isErrorStateVisible = ((ASPxWebControlBase)ListBox).DesignMode && ((ASPxEdit)ListBox).ShowErrorFrame || !((ASPxEdit)ListBox).IsValid;
            if(isErrorStateVisible) {
                // Bootstrap versions after 3 mark the ul itself as invalid, while Bootstrap 3 puts
                // the has-error state on the outer div.
                if(BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3) {
                    BootstrapRenderUtils.SetRenderElement(ListControl, BootstrapRenderElement.InvalidFormControl);
                } else {
                    BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.HasError);
                }
            }
        }
    }
    /// <summary>
    /// Renders one list item. In CheckColumn mode it renders a div, label and checkbox input block;
    /// otherwise it renders the base link markup.
    /// </summary>
    public class BootstrapListBoxItemControl : BootstrapListItemControl {
        public BootstrapListBoxItemControl(BootstrapListEditItem item, ListBoxProperties properties, string cssClass, string checkBoxClass,
                                           bool isOwnerEnabled, bool imageColumnExists, bool isAccessibilityCompliant, bool isStandAloneListBox) {
            Item = item;
            Properties = properties;
            CssClass = cssClass;
            CheckBoxCssClass = checkBoxClass;
            IsOwnerEnabled = isOwnerEnabled;
            ImageColumnsExists = imageColumnExists;
            IsAccessibilityCompliant = isAccessibilityCompliant;
            IsStandAloneListBox = isStandAloneListBox;
        }
        protected BootstrapListEditItem Item { get; private set; }
        protected ListBoxProperties Properties { get; private set; }
        protected bool IsStandAloneListBox { get; private set; }
        protected bool IsOwnerEnabled { get; private set; }
        protected bool IsAccessibilityCompliant { get; private set; }
        protected bool ImageColumnsExists { get; private set; }
        protected string CheckBoxCssClass { get; private set; }
        protected bool IsCheckable { get { return Properties.SelectionMode == ListEditSelectionMode.CheckColumn; } }
        protected bool IsListGroupItem {
            get {
                var filterSettings = Properties.FilteringSettings;
                // An item is styled as a list-group item instead of a drop-down item when it is
                // checkable with select-all enabled, or when the search UI is shown without a
                // custom editor ID.
                return IsCheckable && Properties.EnableSelectAll || filterSettings.ShowSearchUI && string.IsNullOrEmpty(filterSettings.CustomEditorID);
            }
        }
        protected string ItemText {
            get { return Properties.EncodeHtml ? HttpUtility.HtmlEncode(Item.Text) : Item.Text; }
        }
        protected ImageProperties ItemImage {
            get { return Properties.ItemImage; }
        }
        protected WebControl CheckControl { get; set; }
        protected WebControl CheckLabelControl { get; set; }
        protected WebControl CheckInputControl { get; set; }
        protected override ITemplate Template { get { return Properties.GetItemTemplate(); } }
        /// <summary>
        /// Template container IDs come from the item index, so index 3 yields "ITC3" and "ITTC3".
        /// </summary>
        protected override string TemplateContainerID { get { return "ITC" + Item.Index; } }
        protected override ITemplate TextTemplate { get { return Item.TextTemplate; } }
        protected override string TextTemplateContainerID { get { return "ITTC" + Item.Index; } }
        protected override string Text {
            get {
                // A null text becomes empty and each CRLF pair becomes a space, so "a\r\nb"
                // becomes "a b" before ProtectItemText runs.
                var text = ItemText == null ? "" : ItemText.Replace("\r\n", " ");
                return ListEditRenderUtils.ProtectItemText(text);
            }
        }
        /// <summary>
        /// An item is a drop-down menu item when it is not in a standalone box and not a list-group
        /// item.
        /// </summary>
        protected override bool IsDropDownMenuItem {
            get { return !IsStandAloneListBox && !IsListGroupItem; }
        }
        protected override string IconCssClass {
            get { return ItemImage.SpritePropertiesInternal.CssClass; }
        }
        protected override string TextCssClass {
            get { return Item.TextCssClass; }
        }
        protected override string ToolTip {
            get { return ""; }
        }
        protected override bool Enabled {
            get { return IsOwnerEnabled; }
        }
        protected override bool Selected {
            get { return Item.Selected; }
        }
        protected override string Url {
            get { return ""; }
        }
        protected override string Target {
            get { return ""; }
        }
        protected override bool IsAccessible {
            get { return IsAccessibilityCompliant; }
        }
        protected override BootstrapBadgeProperties Badge { get { return Item.Badge; } }
        protected override WebControl StateOwner {
            get {
                // State classes go on the item element itself for Bootstrap 3 drop-down items that
                // are not checkable, and for templated items. In all other cases they go on the
                // link.
                bool isBoostrap3DropDown = IsDropDownMenuItem && BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3;
                if((isBoostrap3DropDown && !IsCheckable) || Template != null)
                    return this;
                return LinkControl;
            }
        }
        protected override void ClearControlFields() {
            // Clears the check label and input references after the base class has cleared its own
            // fields.
            base.ClearControlFields();
            CheckLabelControl = null;
            CheckInputControl = null;
        }
        /// <summary>
        /// In checkable mode the div, label and input are built before the base call. The base then
        /// places content, badge and template into them through the container overrides below.
        /// </summary>
        protected override void CreateControlHierarchy() {
            if(IsCheckable) {
                CheckControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
                Controls.Add(CheckControl);
                CheckLabelControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Label);
                CheckControl.Controls.Add(CheckLabelControl);
                CheckInputControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Input);
                CheckLabelControl.Controls.Add(CheckInputControl);
                // With an item template, a non-breaking space separates the checkbox from the
                // templated content.
                if(Template != null) CheckLabelControl.Controls.Add(new System.Web.UI.LiteralControl("&nbsp;"));
            }
            base.CreateControlHierarchy();
        }
        /// <summary>
        /// These overrides redirect where the base class puts the badge, content and template: into
        /// the checkbox block for checkable items, and to the base default otherwise.
        /// </summary>
        protected override WebControl BadgeContainer { get { return IsCheckable ? CheckControl : base.BadgeContainer; } }
        protected override WebControl ContentContainer { get { return IsCheckable ? CheckLabelControl : base.ContentContainer; } }
        protected override WebControl TemplateParent { get { return IsCheckable ? CheckControl : base.TemplateParent; } }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            if(IsCheckable) {
                if(CheckControl != null) {
                    bool isBoostrap3 = BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3;
                    // Bootstrap 3 always uses a list-group item. Later versions use a drop-down
                    // item when the item sits in a drop-down menu.
                    BootstrapRenderElement typeRenderElement = (!isBoostrap3 && IsDropDownMenuItem) ? BootstrapRenderElement.DropDownItem : BootstrapRenderElement.ListGroupItem;
                    BootstrapRenderElement customRenderElement = isBoostrap3 ? BootstrapRenderElement.CustomComponent : BootstrapRenderElement.Component;
                    BootstrapRenderUtils.SetRenderElement(CheckControl, typeRenderElement, customRenderElement);
                    RenderUtils.AppendDefaultDXClassName(CheckControl, CheckBoxCssClass);
                }
                if(CheckInputControl != null) {
                    BootstrapRenderUtils.SetRenderElement(CheckInputControl, BootstrapRenderElement.FormCheckInput);
                    RenderUtils.PrepareInput(CheckInputControl, "checkbox", string.Empty, string.Empty);
                    // The checked attribute value is "checked" for a selected item and empty
                    // otherwise.
                    RenderUtils.SetStringAttribute(CheckInputControl, "checked", Selected ? "checked" : "");
                    if(!Enabled) {
                        RenderUtils.SetStringAttribute(CheckInputControl, "disabled", "disabled");
                    }
                }
                if(CheckLabelControl != null) {
                    BootstrapRenderUtils.SetRenderElement(CheckLabelControl, BootstrapRenderElement.FormCheckLabel);
                }
            } else if(!IsDropDownMenuItem && Template != null) {
                BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.ListGroupItem);
            }
            // In a standalone box, items at or past Rows are marked as hidden rows. With Rows = 5,
            // items with visible index 5 and higher get the class.
            if(IsStandAloneListBox && Properties.Rows > 0) {
                var itemVisibleIndex = Item.GetVisibleIndex();
                if(itemVisibleIndex >= Properties.Rows) {
                    RenderUtils.AppendDefaultDXClassName(this, "dxbs-hidden-row");
                }
            }
        }
        /// <summary>
        /// Outside a drop-down, the link is styled as an actionable list-group item instead of
        /// using the base render elements.
        /// </summary>
        protected override BootstrapRenderElement[] GetLinkControlRenderElements() {
            if(IsDropDownMenuItem) {
                return base.GetLinkControlRenderElements();
            }
            return new[] { BootstrapRenderElement.ListGroupItem, BootstrapRenderElement.ListGroupItemAction };
        }
        protected override bool HasImageControl() {
            // An image slot is created when the item has its own icon class, when the list has an
            // image column, or when the base class asks for one.
            return !string.IsNullOrEmpty(Item.IconCssClass) || ImageColumnsExists || base.HasImageControl();
        }
        protected override bool HasLinkControl() {
            // Checkable items never get a link, so their state is applied to CheckControl in
            // PrepareStateOwner.
            return !IsCheckable;
        }
        protected override TemplateContainerBase CreateTemplateContainer() {
            return new ListEditItemTemplateContainer(Item);
        }
        /// <summary>
        /// Item texts are written into a data attribute when the item has a template. They are also
        /// written for a combo box whose auto-complete box is multi-column and has a text or
        /// display format string.
        /// </summary>
        protected override void PrepareItemControl() {
            var hasTemplate = Template != null;
            if(hasTemplate) {
                RenderUtils.AppendDefaultDXClassName(this, "dxbs-templated-row");
            }
            var forwardItemTexts = hasTemplate;
            if(!forwardItemTexts && Properties is BootstrapComboBoxListBoxProperties) {
                var autoCompleteBox = (Properties as BootstrapComboBoxListBoxProperties).AutoCompleteBox;
                if(autoCompleteBox != null) {
                    var isItemInlineFormatSettingsDefined = !string.IsNullOrEmpty(autoCompleteBox.TextFormatString) || !string.IsNullOrEmpty(autoCompleteBox.DisplayFormatString);
                    forwardItemTexts = isItemInlineFormatSettingsDefined && autoCompleteBox.IsMultiColumn;
                }
            }
            if(forwardItemTexts) {
                string[] itemTexts;
                // One text is produced per visible column, with a null field value becoming an
                // empty string. With no visible columns the single processed Text is used.
                if(Properties.VisibleColumns.Count > 0) {
                    itemTexts = Properties.VisibleColumns.Select(column => {
                        var fieldValue = Item.GetFieldValue(column.FieldName);
                        var columnValue = fieldValue != null ? fieldValue.ToString() : "";
                        return ListEditRenderUtils.PrepareItemText(columnValue, !IsStandAloneListBox);
                    }).ToArray();
                } else {
                    itemTexts = new[] { Text };
                }
                // The text array is serialized as JSON with double quotes and stored in
                // data-item-serialized-texts.
                RenderUtils.SetAttribute(this, "data-item-serialized-texts", HtmlConvertor.ToJSON(itemTexts, new JSONOptions(true, false, false) { UseDoubleQuotesMark = true }), "");
            }
        }
        protected override void PrepareStateOwner() {
            base.PrepareStateOwner();
            // On the checkbox block, Disabled takes precedence over Active, so a selected item in
            // a disabled list only shows as disabled.
            if(CheckControl != null) {
                if(!Enabled) {
                    BootstrapRenderUtils.SetRenderState(CheckControl, BootstrapRenderState.Disabled);
                } else if(Selected) {
                    BootstrapRenderUtils.SetRenderState(CheckControl, BootstrapRenderState.Active);
                }
            }
        }
        /// <summary>
        /// The item CSS class passed in by the list box is appended to the link after the base
        /// class prepares it.
        /// </summary>
        protected override void PrepareLinkControl() {
            base.PrepareLinkControl();
            RenderUtils.AppendDefaultDXClassName(LinkControl, CssClass);
        }
        protected override void PrepareImageControl() {
            // The item's own icon class takes precedence over the shared ItemImage settings.
            if(!string.IsNullOrEmpty(Item.IconCssClass)) {
                BootstrapRenderUtils.PrepareIconControl(ImageControl, Item.IconCssClass, IsAccessible, DesignMode);
            } else {
                base.PrepareImageControl();
            }
        }
    }
    /// <summary>
    /// A placeholder row that uses a new empty item. It has no template, is never selected or
    /// accessible, and shows only a non-breaking space.
    /// </summary>
    public class BootstrapListBoxSampleItemControl : BootstrapListBoxItemControl {
        public BootstrapListBoxSampleItemControl(ListBoxProperties properties, string cssClass, string checkBoxCssClass, bool isOwnerEnabled,
                                                 bool imageColumnExists, bool isAccessibilityCompliant, bool isStandAloneListBox)
            : base(new BootstrapListEditItem(), properties, cssClass, checkBoxCssClass, isOwnerEnabled, imageColumnExists, isAccessibilityCompliant, isStandAloneListBox) {
        }
        protected override bool IsAccessible {
            get { return false; }
        }
        protected override bool Selected {
            get { return false; }
        }
        protected override string Text {
            get { return "&nbsp;"; }
        }
        protected override ITemplate Template { get { return null; } }
        protected override ITemplate TextTemplate { get { return null; } }
        /// <summary>
        /// Fully replaces the base item preparation, so placeholders never get serialized texts or
        /// the templated-row class; they only receive the extra-row class.
        /// </summary>
        protected override void PrepareItemControl() {
            RenderUtils.AppendDefaultDXClassName(this, "dxbs-extra-row");
        }
    }
}
