/*
 * Renders one form layout item as a Bootstrap form group. The group holds a label with the caption
 * and required or optional marks, a wrapper around the item's nested control container, and an
 * optional help text span. CreateControlHierarchy builds the empty elements and stores them in
 * properties. PrepareControlHierarchy later fills their text, attributes, CSS classes and
 * alignment, skipping any element that was not created. Caption and help text positions come from
 * the item when set and otherwise from the owning form layout, and they decide the element order.
 */
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;
using System.Web.Script.Serialization;

namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Element properties stay null until CreateControlHierarchy creates them, and the prepare
    /// methods read a null as an element that does not exist.
    /// </summary>
    public abstract class BootstrapLayoutItemControl : BootstrapLayoutItemControlBase {

        protected abstract void CreateInternalNestedControlTable();
        protected abstract void CreateLayoutItemTable();

        public BootstrapLayoutItemControl(LayoutItem layoutItem) : base(layoutItem) { }

        public LayoutItem LayoutItem { get { return (LayoutItem)base.LayoutItem; } }

        /// <summary>
        /// Read from the owning form layout; Vertical changes where the help text span is placed.
        /// </summary>
        protected FormLayoutType LayoutType { get { return FormLayout.LayoutType; } }

        public BootstrapLayoutItemHelpTextPosition HelpTextPosition {
            get {
                // A per-item position of NotSet defers to the form-wide setting, as do items
                // that do not implement IBootstrapLayoutItem.
                if(LayoutItem is IBootstrapLayoutItem && ((IBootstrapLayoutItem)LayoutItem).HelpTextPosition != BootstrapLayoutItemHelpTextPosition.NotSet)
                    return ((IBootstrapLayoutItem)LayoutItem).HelpTextPosition;

                return FormLayout.SettingsItemHelpTexts.Position;
            }
        }

        public BootstrapLayoutItemCaptionPosition CaptionPosition {
            get {
                // As with the help text, NotSet on the item means the form-wide caption
                // position applies.
                if(LayoutItem is IBootstrapLayoutItem && ((IBootstrapLayoutItem)LayoutItem).CaptionPosition != BootstrapLayoutItemCaptionPosition.NotSet)
                    return ((IBootstrapLayoutItem)LayoutItem).CaptionPosition;

                return FormLayout.SettingsItemCaptions.Position;
            }
        }

        /// <summary>
        /// Each mark is an Em element inside the caption label; the literal beneath it gets its
        /// encoded text in SetLiteralControlsText.
        /// </summary>
        protected WebControl CaptionLabelElement { get; set; }
        protected WebControl RequiredMark { get; set; }
        protected WebControl OptionalMark { get; set; }
        protected WebControl HelpTextElement { get; set; }
        protected LiteralControl CaptionLabelLiteralControl { get; set; }
        protected LiteralControl RequiredMarkLiteralControl { get; set; }
        protected LiteralControl OptionalMarkLiteralControl { get; set; }
        protected LiteralControl HelpTextLiteralControl { get; set; }

        protected WebControl CaptionCell { get; set; }
        protected WebControl NestedControlCell { get; set; }

        protected WebControl FormGroupElement { get; set; }

        protected WebControl InternalNestedControlCell { get; set; }
        protected WebControl InternalNestedControlTable { get; set; }
        
        /// <summary>
        /// The prepare methods read a null field as an element that was not created; this resets
        /// the optional elements to that state.
        /// </summary>
        protected override void ClearControlFields() {
            NestedControlCell = null;
            HelpTextElement = null;
            RequiredMark = null;
            OptionalMark = null;
            RequiredMarkLiteralControl = null;
            OptionalMarkLiteralControl = null;
            HelpTextLiteralControl = null;
            CaptionLabelElement = null;
            CaptionLabelLiteralControl = null;
        }
        protected override void CreateControlHierarchy() {
            base.CreateControlHierarchy();
            // Clears the nested control container's ID before the container is placed under the
            // wrapper built below.
            ResetNestedControlContainerID();

            // With the Top position, a vertical layout puts the help span before the form group as
            // its sibling, and other layouts put it first inside the form group. Other positions
            // place it after the content by the same rule.
            if (HelpTextPosition == BootstrapLayoutItemHelpTextPosition.Top && LayoutType == FormLayoutType.Vertical)
                CreateHelpElements(this);

            FormGroupElement = RenderUtils.CreateDiv();
            Controls.Add(FormGroupElement);

            if (HelpTextPosition == BootstrapLayoutItemHelpTextPosition.Top && LayoutType != FormLayoutType.Vertical)
                CreateHelpElements(FormGroupElement);

            // When a caption cell is required, a label is always created, even if the item has no
            // caption text. The text literal is added only for captioned items.
            if (LayoutItem.IsCaptionCellRequired()) { 
                // With After, the nested control wrapper is added before the label so the caption
                // follows the control; otherwise it comes after the label. Each path creates the
                // wrapper exactly once.
                if (CaptionPosition == BootstrapLayoutItemCaptionPosition.After)
                    CreateNestedControlCellContent(FormGroupElement);

                CaptionLabelElement = RenderUtils.CreateWebControl(HtmlTextWriterTag.Label);
                FormGroupElement.Controls.Add(CaptionLabelElement);

                if (LayoutItem.HasCaption()) {
                    CreateCaptionText();
                }
                // Marks follow the caption text inside the label.
                CreateMarks();

                if (CaptionPosition != BootstrapLayoutItemCaptionPosition.After)
                    CreateNestedControlCellContent(FormGroupElement);

            } else {
                CreateNestedControlCellContent(FormGroupElement);
            }

            if (HelpTextPosition != BootstrapLayoutItemHelpTextPosition.Top)
                CreateHelpElements(LayoutType == FormLayoutType.Vertical ? this : FormGroupElement);

            // Outside design mode IDs are assigned during creation. In design mode the same call
            // is made in PrepareControlHierarchy instead, so it runs in one pass or the other.
            if (!DesignMode)
                EnsureNestedControlIdAssigned();
        }

        private void CreateCaptionText() {
            CaptionLabelLiteralControl = new LiteralControl();
            CaptionLabelElement.Controls.Add(CaptionLabelLiteralControl);
        }

        private void CreateMarks() {
            if(CaptionLabelElement != null) {
                // The form layout decides the required and optional marks independently, so both
                // can appear. Each gets an empty literal that SetLiteralControlsText fills.
                if(FormLayout.ShowItemRequiredMark(LayoutItem)) {
                    RequiredMark = RenderUtils.CreateWebControl(HtmlTextWriterTag.Em);
                    RequiredMarkLiteralControl = new LiteralControl();
                    RequiredMark.Controls.Add(RequiredMarkLiteralControl);
                    CaptionLabelElement.Controls.Add(RequiredMark);
                }
                if (FormLayout.ShowItemOptionalMark(LayoutItem)) {
                    OptionalMark = RenderUtils.CreateWebControl(HtmlTextWriterTag.Em);
                    OptionalMarkLiteralControl = new LiteralControl();
                    OptionalMark.Controls.Add(OptionalMarkLiteralControl);
                    CaptionLabelElement.Controls.Add(OptionalMark);
                }
            }
        }

        protected void ResetNestedControlContainerID() {
            LayoutItem.NestedControlContainer.ID = null;
        }
        protected bool IsHelpTextExists() {
            return !String.IsNullOrEmpty(LayoutItem.HelpText);
        }
        /// <summary>
        /// The wrapper becomes NestedControlCell, which the ellipsis setting acts on, and the
        /// item's NestedControlContainer is moved inside it.
        /// </summary>
        protected void CreateNestedControlCellContent(WebControl parent) {
            BootstrapLayoutItemNestedControlsContainer nestedControlsContainer = new BootstrapLayoutItemNestedControlsContainer(LayoutItem);
            NestedControlCell = nestedControlsContainer;
            parent.Controls.Add(nestedControlsContainer);

            nestedControlsContainer.Controls.Add(LayoutItem.NestedControlContainer);
        }
        /// <summary>
        /// A null or empty HelpText produces nothing and leaves HelpTextElement null, so
        /// PrepareControlHierarchy skips its styling.
        /// </summary>
        protected void CreateHelpElements(WebControl container) {
            if (IsHelpTextExists()) {
                HelpTextElement = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
                HelpTextLiteralControl = new LiteralControl();
                HelpTextElement.Controls.Add(HelpTextLiteralControl);

                container.Controls.Add(HelpTextElement);
            }
        }

        /// <summary>
        /// Called only for captioned items. Returns early when the item needed no caption cell and
        /// so has no label.
        /// </summary>
        void PrepareCaptionElements() {
            if(CaptionLabelElement == null)
                return;

            // When the for attribute is not left to the client, it is set to the nested control's
            // client ID. Check boxes and radio buttons are also told that a label exists outside
            // them.
            if (!LayoutItem.AssignCaptionForAttributeOnClient) {
                var control = LayoutItem.GetNestedControl() as IAssociatedControlID;
                if (control != null) {
                    if(control is BootstrapCheckBox)
                        ((BootstrapCheckBox)control).HasExternalLabel = true;

                    if(control is BootstrapRadioButton)
                        ((BootstrapRadioButton)control).HasExternalLabel = true;

                    string clientID = control.ClientID();
                    RenderUtils.SetStringAttribute(CaptionLabelElement, "for", clientID);
                }
            }
            BootstrapRenderUtils.SetRenderElement(CaptionLabelElement, BootstrapRenderElement.FormControlLabel);
            RenderUtils.AppendDefaultDXClassName(CaptionLabelElement, FormLayout.CssClasses.GetCssClassForRender("ItemCaption"));
            RenderUtils.AppendDefaultDXClassName(CaptionLabelElement, ItemCssClasses.Caption);
        }
        /// <summary>
        /// Each direct WebControl child gets the disabled render state when the container is not
        /// enabled; other children are skipped.
        /// </summary>
        void PrepareNestedControls() {
            foreach(Control nestedControl in LayoutItem.NestedControlContainer.Controls) {
                WebControl webControl = nestedControl as WebControl;
                if(webControl != null) {
                    if (!LayoutItem.NestedControlContainer.IsEnabled())
                        BootstrapRenderUtils.SetRenderState(webControl, BootstrapRenderState.Disabled);
                }
            }
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            if (DesignMode)
                EnsureNestedControlIdAssigned();

            if (LayoutItem.HasCaption()) {
                PrepareCaptionElements();
            }

            PrepareNestedControls();

            // Texts are written before the form group classes are added; caption, marks and help
            // text are all HTML-encoded.
            SetLiteralControlsText();

            BootstrapRenderUtils.SetRenderElement(FormGroupElement, BootstrapRenderElement.FormGroup);
            RenderUtils.AppendDefaultDXClassName(FormGroupElement, FormLayout.CssClasses.GetCssClassForRender("Item"));
            RenderUtils.AppendDefaultDXClassName(FormGroupElement, ItemCssClasses.Item);

            // Caption alignment is applied to the whole form group div, not just the label.
            if (LayoutItem.CaptionSettings.GetHorizontalAlign() == FormLayoutHorizontalAlign.Center)
                BootstrapRenderUtils.SetTextAlign(FormGroupElement, HorizontalAlign.Center);
            else if (LayoutItem.CaptionSettings.GetHorizontalAlign() == FormLayoutHorizontalAlign.Right)
                BootstrapRenderUtils.SetTextAlign(FormGroupElement, HorizontalAlign.Right);

            // Help text alignment and classes are applied only when a help span was created.
            if (HelpTextElement != null) {
                if (LayoutItem.HelpTextSettings.GetHorizontalAlign() == HelpTextHorizontalAlign.Center)
                    BootstrapRenderUtils.SetTextAlign(HelpTextElement, HorizontalAlign.Center);
                else if (LayoutItem.HelpTextSettings.GetHorizontalAlign() == HelpTextHorizontalAlign.Right)
                    BootstrapRenderUtils.SetTextAlign(HelpTextElement, HorizontalAlign.Right);

                BootstrapRenderUtils.SetRenderElement(HelpTextElement, BootstrapRenderElement.HelpBlock);
                RenderUtils.AppendDefaultDXClassName(HelpTextElement, FormLayout.CssClasses.GetItemHelpTextCssClass());
                RenderUtils.AppendDefaultDXClassName(HelpTextElement, ItemCssClasses.HelpText);
            }
            PrepareNestedControl();

            // LayoutItemTableExists returns true, so the caption and nested control cell hooks
            // always run. Both hooks are empty here for subclasses to override.
            if (LayoutItemTableExists()) {
                PrepareLayoutItemTable();
            }
            // The internal nested control table hook runs only when the help text is non-empty.
            if (IsHelpTextExists()) {
                PrepareInternalNestedControlTable();
            }
            // NestedControlCell is the wrapper created in CreateNestedControlCellContent.
            if(LayoutItem.AllowEllipsisInText) {
                RenderUtils.AllowEllipsisInText(NestedControlCell, true);
            }
        }

        /// <summary>
        /// Each literal is written only if its element was created, and both marks are styled as
        /// muted text.
        /// </summary>
        protected void SetLiteralControlsText() {
            if(CaptionLabelLiteralControl != null) {
                CaptionLabelLiteralControl.Text = FormLayout.HtmlEncode(LayoutItem.GetItemCaption());
            }
            if(RequiredMarkLiteralControl != null) {
                RequiredMarkLiteralControl.Text = FormLayout.HtmlEncode(FormLayout.RequiredMark);
                BootstrapRenderUtils.SetRenderElement(RequiredMark, BootstrapRenderElement.TextMuted);
            }
            if(OptionalMarkLiteralControl != null) {
                OptionalMarkLiteralControl.Text = FormLayout.HtmlEncode(FormLayout.OptionalMark);
                BootstrapRenderUtils.SetRenderElement(OptionalMark, BootstrapRenderElement.TextMuted);
            }
            if(HelpTextLiteralControl != null) {
                HelpTextLiteralControl.Text = FormLayout.HtmlEncode(LayoutItem.HelpText);
            }
        }
        protected bool LayoutItemTableExists() {
            return true;
        }
        protected virtual void PrepareInternalNestedControlTable() {

        }
        protected virtual void PrepareCaptionCell() {
        }
        protected virtual void PrepareNestedControlCell() {
        }
        protected virtual void PrepareLayoutItemTable() {
            PrepareCaptionCell();
            PrepareNestedControlCell();
        }
        private bool NeedToAssignDefaultWidthToNestedControl(WebControl nestedControl) {
            return false;
        }
        /// <summary>
        /// A default width is set only when NeedToAssignDefaultWidthToNestedControl returns true;
        /// as written it returns false.
        /// </summary>
        protected void PrepareNestedControl() {
            WebControl nestedControl = LayoutItem.GetNestedControl() as WebControl;
            if (NeedToAssignDefaultWidthToNestedControl(nestedControl)) {
                var width = LayoutItem.FormLayout.GetNestedControlDefaultWidth(LayoutItem);
                RenderUtils.SetStyleAttribute(nestedControl, "width", width, Unit.Empty);
            }
        }
        /// <summary>
        /// Skipped in design-time editing mode. Otherwise the nested control is looked up with
        /// ForceCreateControl, so it is created if needed, and then gets an ID when one is found.
        /// </summary>
        protected void EnsureNestedControlIdAssigned() {
            if(LayoutItem.Owner.DesignTimeEditingMode)
                return;

            Control nestedControl = LayoutItem.GetNestedControl(NestedControlSearchMode.ForceCreateControl);
            if (nestedControl != null) {
                LayoutItem.EnsureNestedControlIdAssigned(nestedControl);
            }
        }
    }

    /// <summary>
    /// Flow layout variant: it creates no layout item table, and its internal nested control table
    /// is a pair of nested divs.
    /// </summary>
    public class BootstrapFlowLayoutItemControl : BootstrapLayoutItemControl {
        public BootstrapFlowLayoutItemControl(LayoutItem layoutItem) : base(layoutItem) { }

        protected override void CreateLayoutItemTable() {
        }
        protected override void CreateInternalNestedControlTable() {
            // The cell div is placed inside the table div; neither is attached to the control tree
            // here.
            InternalNestedControlTable = RenderUtils.CreateDiv();
            InternalNestedControlCell = RenderUtils.CreateDiv();
            LayoutItem.HelpTextSettings.GetPosition();
            InternalNestedControlTable.Controls.Add(InternalNestedControlCell);
        }
    }
}
