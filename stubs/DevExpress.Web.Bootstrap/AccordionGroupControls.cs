// Stand-in for the Bootstrap library's accordion group parts that 053 names but does not hold (the group header, the group content with
// its item list), written from 053's callers; compiled into 053. They derive from 053's accordion classes, so they compile with them.
namespace DevExpress.Web.Bootstrap.Internal {
    using System.Web.UI;
    using System.Web.UI.WebControls;
    using DevExpress.Web;
    using DevExpress.Web.Internal;

    /// <summary>A group's header: a link with the expand button, the header icon, the text and the header badge. A group has two
    /// (one for each state: expandedHeader tells which); the one that does not fit the group's state stays in the markup, hidden,
    /// for the client to switch to.</summary>
    public class BootstrapAccordionGroupHeaderControl : BootstrapAccordionGroupControlBase {
        public BootstrapAccordionGroupHeaderControl(BootstrapAccordionGroup group, bool expandedHeader) : base(group) {
            ExpandedHeader = expandedHeader;
        }
        protected bool ExpandedHeader { get; private set; }
        protected InternalHyperLink LinkControl { get; private set; }
        protected WebControl ExpandButtonControl { get; private set; }
        protected WebControl IconControl { get; private set; }
        protected LiteralControl TextControl { get; private set; }
        protected ITemplate Template { get { return ExpandedHeader || Group.HeaderTemplateCollapsed == null ? Group.HeaderTemplate : Group.HeaderTemplateCollapsed; } }
        protected string IconCssClass {
            get { return ExpandedHeader || string.IsNullOrEmpty(Group.HeaderIconCollapsedCssClass) ? Group.HeaderIconCssClass : Group.HeaderIconCollapsedCssClass; }
        }
        protected override void ClearControlFields() {
            LinkControl = null;
            ExpandButtonControl = null;
            IconControl = null;
            TextControl = null;
        }
        protected override void CreateControlHierarchy() {
            if(Template != null) {
                var container = new TemplateContainerBase(Group.Index, Group);
                Template.InstantiateIn(container);
                container.AddToHierarchy(this, (ExpandedHeader ? "HT" : "HTC") + Group.Index);
                return;
            }
            LinkControl = RenderUtils.CreateHyperLink(true, true);
            Controls.Add(LinkControl);
            ExpandButtonControl = BootstrapRenderUtils.CreateIconControl();
            LinkControl.Controls.Add(ExpandButtonControl);
            if(!string.IsNullOrEmpty(IconCssClass)) {
                IconControl = BootstrapRenderUtils.CreateIconControl();
                LinkControl.Controls.Add(IconControl);
            }
            var textContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
            LinkControl.Controls.Add(textContainer);
            TextControl = RenderUtils.CreateLiteralControl();
            textContainer.Controls.Add(TextControl);
            BootstrapBadgeProperties badge = Group.HeaderBadge;
            if(!string.IsNullOrEmpty(badge.Text) || !string.IsNullOrEmpty(badge.IconCssClass))
                LinkControl.Controls.Add(new BootstrapBadgeControl(badge));
        }
        protected override void PrepareControlHierarchy() {
            BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.PanelHeading);
            if(Accordion != null) RenderUtils.AppendDefaultDXClassName(this, Accordion.CssClasses.GetCssClassForRender("GroupHeader"));
            RenderUtils.AppendDefaultDXClassName(this, ExpandedHeader ? Group.HeaderCssClass : Group.HeaderCssClassCollapsed);
            if(!ExpandedHeader) RenderUtils.AppendDefaultDXClassName(this, BootstrapAccordionCssClasses.HeaderCollapsedSystemCssClass);
            if(Template != null) RenderUtils.AppendDefaultDXClassName(this, BootstrapAccordionCssClasses.TemplateSystemCssClass);
            RenderUtils.SetVisibility(this, Group.Expanded == ExpandedHeader, true);
            bool accessible = Accordion != null && Accordion.IsAccessibilityCompliantRender();
            if(LinkControl != null) {
                BootstrapRenderUtils.SetRenderElement(LinkControl, BootstrapRenderElement.PanelLink);
                LinkControl.ToolTip = Group.ToolTip;
                if(Group.Enabled && !string.IsNullOrEmpty(Group.NavigateUrl))
                    RenderUtils.PrepareHyperLink(LinkControl, string.Empty, ResourceManager.ResolveClientUrl(Group.NavBar, Group.NavigateUrl), Group.Target, Group.ToolTip, true);
                if(accessible) RenderUtils.SetStringAttribute(LinkControl, "aria-expanded", ExpandedHeader ? "true" : "false");
                if(!Group.Enabled || Accordion != null && !Accordion.IsEnabled()) BootstrapRenderUtils.SetRenderState(LinkControl, BootstrapRenderState.Disabled);
            }
            if(ExpandButtonControl != null) {
                RenderUtils.AppendDefaultDXClassName(ExpandButtonControl, BootstrapAccordionCssClasses.ExpandButtonSystemCssClass);
                if(Accordion != null)
                    BootstrapRenderUtils.PrepareIconControl(ExpandButtonControl, Accordion.CssClasses.GetIconCssClassForRender(ExpandedHeader ? "IconCollapseGroup" : "IconExpandGroup"), accessible);
            }
            if(IconControl != null) {
                RenderUtils.AppendDefaultDXClassName(IconControl, BootstrapCssClasses.ImageSystemCssClass);
                BootstrapRenderUtils.PrepareIconControl(IconControl, IconCssClass, accessible, DesignMode);
            }
            if(TextControl != null) {
                string text = Group.NavBar != null ? Group.NavBar.HtmlEncode(Group.Text) : System.Web.HttpUtility.HtmlEncode(Group.Text);
                TextControl.Text = string.IsNullOrEmpty(text) ? RenderUtils.ProtectedSpaceChar : text;
            }
        }
    }

    /// <summary>A group's body: its content template, else the list of its visible items. Hidden (kept in the markup) while the group
    /// is collapsed.</summary>
    public class BootstrapAccordionGroupContentControl : BootstrapAccordionGroupControlBase {
        public BootstrapAccordionGroupContentControl(BootstrapAccordionGroup group) : base(group) { }
        protected WebControl ItemListControl { get; private set; }
        protected override void ClearControlFields() {
            ItemListControl = null;
        }
        protected override void CreateControlHierarchy() {
            if(Group.ContentTemplate != null) {
                var container = new TemplateContainerBase(Group.Index, Group);
                Group.ContentTemplate.InstantiateIn(container);
                container.AddToHierarchy(this, "CT" + Group.Index);
                return;
            }
            ItemListControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Ul);
            Controls.Add(ItemListControl);
            for(int i = 0; i < Group.Items.GetVisibleItemCount(); i++)
                ItemListControl.Controls.Add(new BootstrapAccordionItemControl(Group.Items.GetVisibleItem(i)));
        }
        protected override void PrepareControlHierarchy() {
            if(Accordion != null) RenderUtils.AppendDefaultDXClassName(this, Accordion.CssClasses.GetCssClassForRender("GroupContent"));
            RenderUtils.AppendDefaultDXClassName(this, Group.ContentCssClass);
            if(!Group.Expanded) RenderUtils.AppendDefaultDXClassName(this, BootstrapAccordionCssClasses.CollapsedSystemCssClass);
            RenderUtils.SetVisibility(this, Group.Expanded, true);
            if(Group.ContentTemplate != null) {
                BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.PanelBody);
                RenderUtils.AppendDefaultDXClassName(this, BootstrapAccordionCssClasses.TemplateSystemCssClass);
            }
            if(ItemListControl != null) BootstrapRenderUtils.SetRenderElement(ItemListControl, BootstrapRenderElement.ListGroup, BootstrapRenderElement.ListGroupFlush);
        }
    }

    /// <summary>An item of a group's list: a list-group item holding the item's link, icon, text and badge (or the item template).</summary>
    public class BootstrapAccordionItemControl : BootstrapListItemControl {
        public BootstrapAccordionItemControl(BootstrapAccordionItem item) {
            Item = item;
        }
        protected BootstrapAccordionItem Item { get; private set; }
        protected BootstrapAccordion Accordion { get { return Item.NavBar as BootstrapAccordion; } }
        protected override ITemplate Template { get { return Item.Template ?? (Item.Group != null ? Item.Group.ItemTemplate : null); } }
        protected override string TemplateContainerID { get { return "ITC" + Item.Group.Index + "i" + Item.Index; } }
        protected override ITemplate TextTemplate { get { return Item.TextTemplate ?? (Item.Group != null ? Item.Group.ItemTextTemplate : null); } }
        protected override string TextTemplateContainerID { get { return "ITTC" + Item.Group.Index + "i" + Item.Index; } }
        protected override string Text { get { return Item.NavBar != null ? Item.NavBar.HtmlEncode(Item.Text) : System.Web.HttpUtility.HtmlEncode(Item.Text); } }
        protected override string IconCssClass { get { return Item.IconCssClass; } }
        protected override string TextCssClass { get { return Item.TextCssClass; } }
        protected override string ToolTip { get { return Item.ToolTip; } }
        protected override bool Enabled {
            get { return Item.Enabled && (Item.Group == null || Item.Group.Enabled) && (Accordion == null || Accordion.IsEnabled()); }
        }
        protected override bool Selected { get { return Item.Selected; } }
        protected override string Url { get { return ResourceManager.ResolveClientUrl(Item.NavBar, Item.NavigateUrl); } }
        protected override string Target { get { return Item.Target; } }
        protected override bool IsAccessible { get { return Accordion != null && Accordion.IsAccessibilityCompliantRender(); } }
        protected override BootstrapBadgeProperties Badge { get { return Item.Badge; } }
        protected override TemplateContainerBase CreateTemplateContainer() {
            return new TemplateContainerBase(Item.Index, Item);
        }
        protected override void PrepareItemControl() {
            BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.ListGroupItem);
            if(Accordion != null) RenderUtils.AppendDefaultDXClassName(this, Accordion.CssClasses.GetCssClassForRender("Item"));
            if(Item.Group != null) RenderUtils.AppendDefaultDXClassName(this, Item.Group.ItemCssClass);
            RenderUtils.AppendDefaultDXClassName(this, Item.CssClass);
        }
    }
}
