/*
 * Builds the server control tree for a Bootstrap-styled pager. BootstrapPagerMainControl renders a
 * nav element whose only child it creates is a ul list; the list hands its Add* methods to
 * Pager.CreateItemsHierarchy, which calls them back so that each one appends a matching child.
 * Most children are li items holding a link or span with a literal inside, but the out-of-list
 * summary and the page-size element are added to the list's Parent, the nav, before or after the
 * list. In each control, CreateControlHierarchy builds the elements and keeps references to them.
 * PrepareControlHierarchy later fills in the text, render states, attributes and CSS classes.
 * ClearControlFields drops the references.
 */
using System;
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal.Parsing;

namespace DevExpress.Web.Bootstrap.Internal {
    /// <summary>
    /// Shared base for every pager part; it keeps the BootstrapPager that supplies settings, texts,
    /// URLs and CSS classes to each derived control.
    /// </summary>
    [ToolboxItem(false)]
    public class BootstrapPagerControlBase : ASPxInternalWebControl {
        public BootstrapPagerControlBase(BootstrapPager pager)
            : base() {
            this.Pager = pager;
        }

        /// <summary>
        /// Set only by the constructor, so each child control is bound to the pager it was created
        /// with.
        /// </summary>
        protected BootstrapPager Pager { get; private set; }
    }
    public class BootstrapPagerMainControl : BootstrapPagerControlBase {
        public BootstrapPagerMainControl(BootstrapPager pager)
            : base(pager) {
        }

        protected override bool HasRootTag() { return true; }

        /// <summary>
        /// TagKey is Unknown, so the custom TagName is what gets written, giving a nav root
        /// element.
        /// </summary>
        protected override string TagName { get { return "nav"; } }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Unknown; } }

        /// <summary>
        /// Only the list is created here; the summary and page-size elements reach this control's
        /// Controls through the list's callbacks, which use Parent.
        /// </summary>
        protected override void CreateControlHierarchy() {
            Controls.Add(new BootstrapPagerListControl(Pager));
        }

        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            // Copies the pager's own attributes onto the nav, then adds the control CSS class and
            // applies the pager's client visibility.
            RenderUtils.AssignAttributes(Pager, this);
            RenderUtils.AppendDefaultDXClassName(this, Pager.CssClasses.GetControlCssClassForRender());
            RenderUtils.SetVisibility(this, Pager.IsClientVisible(), true);
        }
    }
    public class BootstrapPagerListControl : BootstrapPagerControlBase {
        public BootstrapPagerListControl(BootstrapPager pager)
            : base(pager) {
        }

        protected override bool HasRootTag() { return true; }

        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Ul; } }

        protected override void CreateControlHierarchy() {
            // Pager decides which items appear and invokes one delegate per item; the children end
            // up in the order of those calls.
            Pager.CreateItemsHierarchy(false,
                AddSeparatorItem,
                AddSpacerItem,
                AddSummaryItem,
                AddEllipsisItem,
                AddButtonItem,
                AddNumericButtonItem,
                AddPageSizeChild);
        }

        /// <summary>
        /// Separators produce no markup in this list; an override can add them.
        /// </summary>
        protected virtual void AddSeparatorItem() {
        }

        protected virtual void AddSpacerItem() {
        }

        /// <summary>
        /// Inside renders the summary as an li within the list; Left and Right place a div summary
        /// in the parent instead, beside the list.
        /// </summary>
        protected virtual void AddSummaryItem() {
            switch(Pager.Summary.Position) {
                case PagerButtonPosition.Inside:
                    Controls.Add(new BootstrapPagerSummaryPaginationControl(Pager));
                    break;
                case PagerButtonPosition.Left:
                    // AddPageSizeChild puts a left-side page-size element at index 0, so when it
                    // is visible on the left the summary goes to index 1; otherwise the summary is
                    // inserted at index 0.
                    var index = Pager.PageSizeItemSettings.Visible && Pager.PageSizeItemSettings.Position == PagerPageSizePosition.Left ? 1 : 0;
                    Parent.Controls.AddAt(index, new BootstrapPagerSummaryControl(Pager));
                    break;
                case PagerButtonPosition.Right:
                    Parent.Controls.Add(new BootstrapPagerSummaryControl(Pager));
                    break;
                default:
                    // Any other position value has no placement and fails here.
                    throw new NotSupportedException();
            }
        }

        protected virtual void AddEllipsisItem() {
            Controls.Add(new BootstrapPagerEllipsisControl(Pager));
        }

        /// <summary>
        /// The index passed through is the page the button links to; the image supplies its icon
        /// class.
        /// </summary>
        protected virtual void AddButtonItem(PagerButtonProperties button, ImagePropertiesBase image, int index) {
            Controls.Add(new BootstrapPagerButtonControl(Pager, button, image, index));
        }

        protected virtual void AddNumericButtonItem(int pageIndex) {
            Controls.Add(new BootstrapPagerNumericButtonControl(Pager, pageIndex));
        }

        /// <summary>
        /// The page-size element is never placed inside the ul: Left puts it first in the parent,
        /// and any other position appends it last.
        /// </summary>
        protected virtual void AddPageSizeChild() {
            var pageSizeElement = new BootstrapPagerPageSizeControl(Pager, Pager.PageSizeItemSettings);
            if(Pager.PageSizeItemSettings.Position == PagerPageSizePosition.Left) {
                Parent.Controls.AddAt(0, pageSizeElement);
            } else {
                Parent.Controls.Add(pageSizeElement);
            }
        }

        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            // Applies the pagination element with the pager's sizing; the extra left class uses
            // the same page-size condition as the summary and list placement.
            BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Pagination, Pager.SettingsBootstrap.Sizing, false);
            if(Pager.PageSizeItemSettings.Visible && Pager.PageSizeItemSettings.Position == PagerPageSizePosition.Left)
                RenderUtils.AppendDefaultDXClassName(this, "left");
        }
    }
    public class BootstrapPagerItemControlBase : BootstrapPagerControlBase {
        public BootstrapPagerItemControlBase(BootstrapPager pager)
            : base(pager) {
        }
        protected override bool HasRootTag() { return true; }
    }
    /// <summary>
    /// Common li item: li &gt; inner control (a hyperlink unless overridden) &gt; optional span
    /// &gt; literal text. Subclasses fill the text and states in PrepareControlHierarchy.
    /// </summary>
    public class BootstrapPagerItemControl : BootstrapPagerItemControlBase {
        public BootstrapPagerItemControl(BootstrapPager pager)
            : base(pager) {
        }
        protected WebControl InnerControl { get; private set; }
        protected WebControl TextContainer { get; private set; }
        protected LiteralControl TextControl { get; private set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Li; } }

        /// <summary>
        /// Resets the child references so a rebuilt hierarchy never points to controls from an
        /// earlier build.
        /// </summary>
        protected override void ClearControlFields() {
            InnerControl = null;
            TextContainer = null;
            TextControl = null;
        }
        protected override void CreateControlHierarchy() {
            InnerControl = CreateInnerControl();
            Controls.Add(InnerControl);
            Control innerControl = InnerControl;
            // When a text container is wanted, the literal goes inside a span within the inner
            // control; otherwise it sits directly in the inner control.
            if(HasTextContainer()) {
                TextContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
                innerControl.Controls.Add(TextContainer);
                innerControl = TextContainer;
            }
            TextControl = RenderUtils.CreateLiteralControl();
            innerControl.Controls.Add(TextControl);
        }
        protected override void PrepareControlHierarchy() {
            // Marks the li as a page item and the inner control as a page link; with accessible
            // rendering the li also gets role presentation.
            BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.PageItem);
            if(Pager.IsAccessibilityCompliantRender())
                RenderUtils.SetStringAttribute(this, "role", "presentation");
            if(InnerControl != null)
                BootstrapRenderUtils.SetRenderElement(InnerControl, BootstrapRenderElement.PageLink);
        }
        protected virtual WebControl CreateInnerControl() {
            return RenderUtils.CreateHyperLink(true, true);
        }
        protected virtual bool HasTextContainer() {
            return false;
        }
    }
    public class BootstrapPagerNumericButtonControl : BootstrapPagerItemControl  {
        public BootstrapPagerNumericButtonControl(BootstrapPager pager, int pageIndex)
            : base(pager) {
            this.PageIndex = pageIndex;
        }
        protected int PageIndex { get; private set; }
        /// <summary>
        /// A button is current when its index equals the pager's index, or when the pager index is
        /// -1 and there is exactly one page; for example, with PageCount 1 and PageIndex -1, the
        /// button for page 0 renders as active.
        /// </summary>
        protected bool IsCurrentPage { get { return Pager.PageIndex == PageIndex || Pager.PageIndex == -1 && Pager.PageCount == 1; } }

        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            TextControl.Text = Pager.GetPageNumberButtonText(IsCurrentPage, PageIndex);
            // Disabled and active states are set independently, so a disabled current page carries
            // both.
            if(!this.IsEnabled()) 
                BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.Disabled);
            if(IsCurrentPage) 
                BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.Active);
            // Only an enabled, non-current button gets a navigate URL; without SEO mode it also
            // gets data-args holding the button ID. The current page gets no URL.
            if(this.IsEnabled()) {
                if(!IsCurrentPage) {
                    RenderUtils.PrepareHyperLink((HyperLink)InnerControl, string.Empty, Pager.GetButtonNavigateUrl(PageIndex), string.Empty);
                    if(!Pager.IsSEOEnabled)
                        RenderUtils.SetStringAttribute(InnerControl, "data-args", Pager.GetNumberButtonID(PageIndex));
                } else if(!Pager.IsSEOEnabled)
                    RenderUtils.SetAttribute(InnerControl, "data-args", "", "dummy");
            }
            if(Pager.IsAccessibilityCompliantRender()) {
                RenderUtils.SetStringAttribute(InnerControl, "role", "button");
                // The label uses a 1-based page number: PageIndex 2 with PageCount 10 passes 3 and
                // 10 to the format string.
                string pageNumberText = string.Format(AccessibilityUtils.PagerSummaryFormatString, PageIndex + 1, Pager.PageCount);
                RenderUtils.SetStringAttribute(InnerControl, "aria-label", pageNumberText);
            }
            // Every numeric button gets the PageNumber class, and the current one adds
            // CurrentPageNumber.
            RenderUtils.AppendDefaultDXClassName(this, Pager.CssClasses.GetCssClassForRender("PageNumber"));
            if(IsCurrentPage)
                RenderUtils.AppendDefaultDXClassName(this, Pager.CssClasses.GetCssClassForRender("CurrentPageNumber"));
        }
    }
    public class BootstrapPagerButtonControl : BootstrapPagerItemControl {
        public BootstrapPagerButtonControl(BootstrapPager pager, PagerButtonProperties settings, ImagePropertiesBase image, int pageIndex)
            : base(pager) {
            this.Settings = settings;
            // The icon class comes from the image's sprite properties and stays empty when the
            // sprite has none.
            this.IconCssClass = image.SpritePropertiesInternal.CssClass;
            this.PageIndex = pageIndex;
        }
        protected PagerButtonProperties Settings { get; private set; }
        protected string IconCssClass { get; private set; }
        protected int PageIndex { get; private set; }
        /// <summary>
        /// Disabled when the button settings say so for the pager's current index and count, or
        /// when this control itself is disabled.
        /// </summary>
        protected bool IsButtonDisabled { get { return Settings.IsDisabled(Pager.PageIndex, Pager.PageCount) || !this.IsEnabled(); } }
        protected WebControl ImageControl { get; private set; }
        protected override void ClearControlFields() {
            base.ClearControlFields();
            ImageControl = null;
        }
        protected override void CreateControlHierarchy() {
            base.CreateControlHierarchy();
            if(!string.IsNullOrEmpty(IconCssClass)) {
                ImageControl = BootstrapRenderUtils.CreateIconControl();
                RenderUtils.AppendDefaultDXClassName(ImageControl, "image");
                // The icon is inserted at position 0 of the link, so it precedes the text or its
                // span.
                InnerControl.Controls.AddAt(0, ImageControl);
            }
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            if(ImageControl != null)
                BootstrapRenderUtils.PrepareIconControl(ImageControl, IconCssClass, Pager.IsAccessibilityCompliantRender(), DesignMode);
            TextControl.Text = Settings.GetText();
            // A disabled button keeps its text but gets no URL; an enabled one links to its page
            // and, without SEO mode, carries data-args from the settings' button ID.
            if(IsButtonDisabled)
                BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.Disabled);
            else {
                RenderUtils.PrepareHyperLink((HyperLink)InnerControl, string.Empty, Pager.GetButtonNavigateUrl(PageIndex));
                if(!Pager.IsSEOEnabled)
                    RenderUtils.SetStringAttribute(InnerControl, "data-args", Pager.GetButtonID(Settings));
            }
            if(Pager.IsAccessibilityCompliantRender()) {
                RenderUtils.SetStringAttribute(InnerControl, "role", "button");
                // As with numeric buttons, the label passes PageIndex + 1 and the page count, here
                // using the target page of the button.
                string pageNumberText = string.Format(AccessibilityUtils.PagerSummaryFormatString, PageIndex + 1, Pager.PageCount);
                RenderUtils.SetStringAttribute(InnerControl, "aria-label", pageNumberText);
            }
            RenderUtils.AppendDefaultDXClassName(this, Pager.CssClasses.GetCssClassForRender("Button"));
        }
        /// <summary>
        /// The span is only needed when both an icon and text are present; a single icon or text
        /// alone sits directly in the link.
        /// </summary>
        protected override bool HasTextContainer() {
            return !string.IsNullOrEmpty(IconCssClass) && !string.IsNullOrEmpty(Settings.GetText());
        }
    }
    /// <summary>
    /// Renders a span instead of a link and fills it with a non-breaking space.
    /// </summary>
    public class BootstrapPagerSpacerControl : BootstrapPagerItemControl {
        public BootstrapPagerSpacerControl(BootstrapPager pager)
            : base(pager) {
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            TextControl.Text = "&nbsp;";
        }
        protected override WebControl CreateInnerControl() {
            return RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
        }
    }
    /// <summary>
    /// Base for non-clickable li items: the inner control is a span, and the item is disabled
    /// whenever the whole pager is.
    /// </summary>
    public class BootstrapPagerTextControl : BootstrapPagerItemControl {
        public BootstrapPagerTextControl(BootstrapPager pager)
            : base(pager) {
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            if(!Pager.IsEnabled())
                BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.Disabled);
        }
        protected override WebControl CreateInnerControl() {
            return RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
        }
    }
    public class BootstrapPagerEllipsisControl : BootstrapPagerTextControl  {
        public BootstrapPagerEllipsisControl(BootstrapPager pager)
            : base(pager) {
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            // The ellipsis is always shown as disabled, whatever the pager state, and shows an
            // ellipsis entity.
            BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.Disabled);
            RenderUtils.AppendDefaultDXClassName(this, Pager.CssClasses.GetCssClassForRender("Ellipsis"));
            TextControl.Text = "&hellip;";
        }
    }
    public class BootstrapPagerSummaryPaginationControl : BootstrapPagerTextControl {
        public BootstrapPagerSummaryPaginationControl(BootstrapPager pager)
            : base(pager) {
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            // Summary text rendered as an li inside the pagination list, used for the Inside
            // position.
            TextControl.Text = Pager.GetSummaryText();
            RenderUtils.AppendDefaultDXClassName(this, Pager.CssClasses.GetCssClassForRender("Summary"));
        }
    }
    /// <summary>
    /// Summary placed outside the list: a div &gt; div &gt; literal, styled as an inline form group
    /// with static form-control text.
    /// </summary>
    public class BootstrapPagerSummaryControl : BootstrapPagerItemControlBase {
        public BootstrapPagerSummaryControl(BootstrapPager pager)
            : base(pager) {
        }

        protected WebControl InnerControl { get; private set; }
        protected LiteralControl TextControl { get; private set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }

        protected override void ClearControlFields() {
            InnerControl = null;
            TextControl = null;
        }

        protected override void CreateControlHierarchy() {
            InnerControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
            Controls.Add(InnerControl);
            TextControl = RenderUtils.CreateLiteralControl();
            InnerControl.Controls.Add(TextControl);
        }

        protected override void PrepareControlHierarchy() {
            RenderUtils.AppendDefaultDXClassName(this, Pager.CssClasses.GetCssClassForRender("Summary"));
            BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.FormInline);
            // The form group follows the pager's Bootstrap sizing, and the left class uses the
            // same page-size condition as the list.
            BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.FormGroup, Pager.SettingsBootstrap.Sizing, false);
            if(Pager.PageSizeItemSettings.Visible && Pager.PageSizeItemSettings.Position == PagerPageSizePosition.Left)
                RenderUtils.AppendDefaultDXClassName(this, "left");
            BootstrapRenderUtils.SetRenderElement(InnerControl, BootstrapRenderElement.FormControlStatic);
            TextControl.Text = Pager.GetSummaryText();
        }
    }
}
