// Stand-in for the Bootstrap library's card view render parts that 053 names and does not declare (card controls' base, content, header content, pager, command button) and the Bootstrap display editors the card view's factory makes, written from 053's callers.
namespace DevExpress.Web.Bootstrap.Internal {
    using System;
    using System.Linq;
    using System.Web.UI;
    using System.Web.UI.WebControls;
    using DevExpress.Web;
    using DevExpress.Web.Internal;
    using DevExpress.Web.Rendering;

    /// <summary>A part of one card (body, footer, layout): the card's row and the card view's helper.</summary>
    public partial class BSCardViewCardControlBase : BSGridControlBase {
        public BSCardViewCardControlBase(BootstrapCardViewRenderHelper renderHelper, int visibleIndex) : base(renderHelper) { VisibleIndex = visibleIndex; }
        protected int VisibleIndex { get; private set; }
        protected new BootstrapCardViewRenderHelper RenderHelper { get { return (BootstrapCardViewRenderHelper)base.RenderHelper; } }
        protected new BootstrapCardView Grid { get { return RenderHelper.Grid; } }
        protected new BootstrapCardViewCssClasses CssClasses { get { return Grid.CssClasses; } }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
    }

    /// <summary>The cards of the current page, each a Bootstrap panel with its header, body (display or edit layout) and footer; the empty card when there is no row.</summary>
    public class BSCardViewContent : BSGridControlBase {
        /// <summary>The visible index of the new card's edit form.</summary>
        public const int NewCardVisibleIndex = -2147483647;
        public BSCardViewContent(BootstrapCardViewRenderHelper renderHelper) : base(renderHelper) { }
        protected new BootstrapCardViewRenderHelper RenderHelper { get { return (BootstrapCardViewRenderHelper)base.RenderHelper; } }
        protected new BootstrapCardView Grid { get { return RenderHelper.Grid; } }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void CreateControlHierarchy() {
            DevExpress.Web.Data.WebDataProxy proxy = RenderHelper.DataProxy;
            bool editInPopup = RenderHelper.RequireRenderEditFormPopup;
            if(proxy.IsNewRowEditing && !editInPopup)
                Controls.Add(CreateCard(NewCardVisibleIndex, true));
            if(proxy.VisibleRowCount == 0) {
                if(!proxy.IsNewRowEditing) Controls.Add(CreateEmptyCard());
                return;
            }
            int start = proxy.VisibleStartIndex;
            int count = proxy.VisibleRowCountOnPage;
            for(int i = start; i < start + count; i++)
                Controls.Add(CreateCard(i, RenderHelper.IsCardEditing(i) && !editInPopup));
        }
        protected virtual WebControl CreateEmptyCard() {
            WebControl card = RenderUtils.CreateDiv();
            card.SetRenderElement(BootstrapRenderElement.Panel);
            RenderUtils.AppendDefaultDXClassName(card, Grid.CssClasses.GetCssClassForRender("EmptyCard"));
            card.Controls.Add(new BSCardViewEmptyCardBody(RenderHelper, -1));
            return card;
        }
        /// <summary>One card: a panel with the card header (when shown), the layout of its fields (or its edit form), an error row and the footer (when shown).</summary>
        protected virtual WebControl CreateCard(int visibleIndex, bool editing) {
            WebControl wrapper = RenderUtils.CreateDiv();
            string columnClasses = GetCardColumnCssClass();
            if(!string.IsNullOrEmpty(columnClasses)) wrapper.CssClass = columnClasses;
            WebControl card = RenderUtils.CreateDiv();
            card.ID = RenderHelper.GetCardId(visibleIndex);
            card.SetRenderElement(BootstrapRenderElement.Panel);
            RenderUtils.AppendDefaultDXClassName(card, Grid.CssClasses.GetCssClassForRender(editing ? "EditFormCard" : "Card"));
            if(visibleIndex >= 0 && RenderHelper.DataProxy.Selection.IsRowSelected(visibleIndex))
                RenderUtils.AppendDefaultDXClassName(card, Grid.CssClasses.GetCssClassForRender("SelectedCard"));
            wrapper.Controls.Add(card);
            if(Grid.Settings.ShowCardHeader && !editing) {
                WebControl header = RenderUtils.CreateDiv();
                header.SetRenderElement(BootstrapRenderElement.PanelHeading);
                RenderUtils.AppendDefaultDXClassName(header, Grid.CssClasses.GetCssClassForRender("CardHeader"));
                if(!RenderHelper.AddCardHeaderTemplateControl(visibleIndex, header))
                    header.Controls.Add(RenderUtils.CreateLiteralControl(Grid.HtmlEncode(Convert.ToString(RenderHelper.DataProxy.GetRowKeyValue(visibleIndex)))));
                card.Controls.Add(header);
            }
            WebControl body = RenderUtils.CreateDiv();
            body.SetRenderElement(BootstrapRenderElement.PanelBody);
            if(editing) body.Controls.Add(new BSCardViewEditCardLayoutContainer(RenderHelper, visibleIndex));
            else body.Controls.Add(new BSCardViewCardLayoutContainer(RenderHelper, visibleIndex));
            card.Controls.Add(body);
            if(editing && RenderHelper.HasEditingError)
                card.Controls.Add(new BSCardViewCardErrorContainer(RenderHelper, visibleIndex));
            if(Grid.Settings.ShowCardFooter && !editing)
                card.Controls.Add(new BSCardViewCardFooter(RenderHelper, visibleIndex));
            return wrapper;
        }
        /// <summary>The Bootstrap grid columns a card takes, from the card view's layout settings (col-md-4 and the like); empty when none is set.</summary>
        protected string GetCardColumnCssClass() {
            BootstrapCardViewLayoutSettings layout = Grid.SettingsLayout;
            string[] classes = new[] {
                layout.CardColSpanXs > 0 ? "col-xs-" + layout.CardColSpanXs : null,
                layout.CardColSpanSm > 0 ? "col-sm-" + layout.CardColSpanSm : null,
                layout.CardColSpanMd > 0 ? "col-md-" + layout.CardColSpanMd : null,
                layout.CardColSpanLg > 0 ? "col-lg-" + layout.CardColSpanLg : null,
                layout.CardColSpanXl > 0 ? "col-xl-" + layout.CardColSpanXl : null
            };
            return string.Join(" ", classes.Where(c => c != null));
        }
        protected override void PrepareControlHierarchy() {
            RenderUtils.AppendDefaultDXClassName(this, "row");
            RenderUtils.AppendDefaultDXClassName(this, Grid.CssClasses.GetCssClassForRender("Content"));
        }
    }

    /// <summary>The caption of a column in the card view's header panel, with its sort and filter buttons.</summary>
    public class BSCardViewHeaderContent : BSGridHeaderContentBase {
        public BSCardViewHeaderContent(BootstrapCardViewRenderHelper renderHelper, CardViewColumn column) : base(renderHelper, column, GridHeaderLocation.Default) { }
        public new CardViewColumn Column { get { return (CardViewColumn)base.Column; } }
        protected override bool ShowFilterButton { get { return Column.ColumnAdapter.HasFilterButton; } }
        protected override bool IsFilterActive { get { return Column.ColumnAdapter.IsFiltered; } }
        protected override string SortingDataToggle { get { return "cardview-column-sort"; } }
        protected override string FilteringDataToggle { get { return "cardview-column-filterpopup"; } }
    }

    /// <summary>The pager of a Bootstrap card view: the grid pager with the card view's sizing.</summary>
    public class BSCardViewPager : BSGridPager {
        public BSCardViewPager(BootstrapCardView grid) : base(grid) { SettingsBootstrap.Sizing = grid.SettingsBootstrap.Sizing; }
        protected new BootstrapCardView Grid { get { return (BootstrapCardView)base.Grid; } }
    }

    /// <summary>A command or custom button of a card: the Bootstrap grid button marked with the card command the client script finds it by.</summary>
    public class BootstrapCardViewCommandColumnButtonControl : BootstrapGridCommandColumnButtonControl {
        public BootstrapCardViewCommandColumnButtonControl(ASPxGridCommandButtonEventArgs args, ASPxGridBase grid, GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs, bool postponeClick)
            : base(args, grid, getClickHandlerArgs, postponeClick) { }
        public BootstrapCardViewCommandColumnButtonControl(ASPxGridCustomCommandButtonEventArgs args, ASPxGridBase grid, GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs, bool postponeClick)
            : base(args, grid, getClickHandlerArgs, postponeClick) { }
        protected new BootstrapCardView Grid { get { return (BootstrapCardView)base.Grid; } }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            RenderUtils.AppendDefaultDXClassName(ButtonControl, Grid.CssClasses.GetCssClassForRender("CommandItem"));
            CommandButtonAdapter command = AdapterInstance as CommandButtonAdapter;
            if(command != null) {
                CardViewCommandButtonType cardType;
                string toggle;
                if(Enum.TryParse(command.ButtonType.ToString(), out cardType) && BootstrapCardViewRenderHelper.CommandToggles.TryGetValue(cardType, out toggle))
                    ButtonControl.Attributes["data-toggle"] = toggle;
            } else {
                ButtonControl.Attributes["data-toggle"] = BootstrapCardViewRenderHelper.CustomCardCommandToggle;
                ButtonControl.Attributes["data-args"] = AdapterInstance.ButtonID;
            }
        }
    }

    /// <summary>Batch editing of a Bootstrap grid or card view.</summary>
    public class BootstrapGridBatchEditHelper : GridBatchEditHelper {
        public BootstrapGridBatchEditHelper(ASPxGridBase grid) : base(grid) { }
    }

    /// <summary>A hyperlink cell value shown read-only as a Bootstrap link.</summary>
    public class BootstrapHyperLinkDisplayControl : HyperLinkDisplayControl {
        public BootstrapHyperLinkDisplayControl() { }
    }
    /// <summary>A binary image cell value shown read-only as an image (a data url of its bytes).</summary>
    public class BootstrapBinaryImageDisplayControl : ImageDisplayControl {
        public BootstrapBinaryImageDisplayControl(BinaryImageEditProperties properties, CreateDisplayControlArgs args) {
            Properties = properties;
            byte[] bytes = args != null ? args.EditValue as byte[] : null;
            ImageUrl = bytes != null && bytes.Length > 0 ? "data:image;base64," + Convert.ToBase64String(bytes) : string.Empty;
        }
        protected BinaryImageEditProperties Properties { get; private set; }
        public string ImageUrl { get; private set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Img; } }
        protected override void PrepareControlHierarchy() {
            if(!string.IsNullOrEmpty(ImageUrl)) Attributes["src"] = ImageUrl;
        }
    }
}

namespace DevExpress.Web.Bootstrap {
    using System.Web.UI;
    using DevExpress.Web;

    /// <summary>A progress bar drawn as a Bootstrap progress bar (the card view's display of a progress column).</summary>
    public class BootstrapProgressBar : ASPxProgressBar {
        public BootstrapProgressBar() { }
    }
    /// <summary>An image drawn as a Bootstrap image.</summary>
    public class BootstrapImage : ASPxImage {
        public BootstrapImage() { }
    }
}
