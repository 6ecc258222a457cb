/*
 * Extends the tab control markup into a page control. The nav holds the tab strip only when
 * ShowTabs is set, and a div of tab panes follows it in every case. The pane container adds one
 * pane div per visible tab page. Each pane hosts that page's content control under an ID taken
 * from the page control and decides its own visibility from the page's active and client-visible
 * state.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	public class BootstrapPageControlMainControl : BootstrapTabControlMainControl {
		public BootstrapPageControlMainControl(ASPxPageControl pageControl)
			: base(pageControl) {
		}
		/// <summary>
		/// The cast holds because the constructor only accepts an ASPxPageControl.
		/// </summary>
		protected ASPxPageControl PageControl {
			get { return (ASPxPageControl)this.TabControl; }
		}

		protected override void CreateControlHierarchy() {
			if(PageControl.ShowTabs) {
				base.CreateControlHierarchy();
			}
			// The pane container is added even when the tabs are hidden, so page content still
			// renders without a tab strip.
			Controls.Add(new BootstrapPageControlContentContainerControl(PageControl));
		}
	}
	public class BootstrapPageControlControlBase : BootstrapTabControlControlBase {
		public BootstrapPageControlControlBase(ASPxPageControl pageControl)
			: base(pageControl) {
		}
		protected ASPxPageControl PageControl {
			get { return (ASPxPageControl)this.TabControl; }
		}
	}
	public class BootstrapPageControlContentContainerControl : BootstrapPageControlControlBase {
		public BootstrapPageControlContentContainerControl(ASPxPageControl pageControl)
			: base(pageControl) {
		}

		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected override void CreateControlHierarchy() {
			for (int i = 0; i < PageControl.TabPages.GetVisibleTabPageCount(); i++) {
				Controls.Add(new BootstrapPageControlContentControl(PageControl.TabPages.GetVisibleTabPage(i)));
			}
		}
		protected override void PrepareControlHierarchy() {
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.TabContent);
			RenderUtils.AppendDefaultDXClassName(this, CssClasses.Content);
		}
	}
	public class BootstrapPageControlContentControl : BootstrapPageControlControlBase {
		/// <summary>
		/// Casts the page's owning tab control to ASPxPageControl. A page owned by another tab
		/// control type throws InvalidCastException.
		/// </summary>
		public BootstrapPageControlContentControl(TabPage tabPage)
			: base((ASPxPageControl)tabPage.TabControl) {
			this.TabPage = tabPage;
		}
		protected TabPage TabPage { get; private set; }

		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected override void CreateControlHierarchy() {
			if(DesignMode)
				ID = PageControl.GetContentDivID(this.TabPage);
			var contentControl = this.TabPage.ContentControl;
			contentControl.ID = PageControl.GetContentControlID(this.TabPage);
			Controls.Add(contentControl);
		}
		protected override void PrepareControlHierarchy() {
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.TabPane);
			var contentControl = this.TabPage.ContentControl;
			// When tabs load by callback, only the active page's content is rendered on the
			// server. Otherwise every page's content is rendered, and the pane visibility decides
			// what shows.
			contentControl.Visible = !TabControl.IsLoadTabByCallbackInternal() || TabPage.IsActive;
			// Only the active pane is visible, and only if its page is client visible or the
			// designer is running.
			RenderUtils.SetVisibility(this, TabPage.IsActive && (TabPage.ClientVisible || DesignMode), true);
			if(PageControl.IsAccessibilityCompliantRender()) {
				RenderUtils.SetStringAttribute(this, "role", "tabpanel");
			}
		}
	}
}
