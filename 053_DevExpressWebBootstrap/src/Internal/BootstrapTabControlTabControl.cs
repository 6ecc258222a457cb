/*
 * Renders one li of the Bootstrap tab strip by adapting a tab to the list item base. Most content
 * the base asks for, such as template, text, icon class and URL, comes from the owning tab control
 * for this tab. Where the control offers one, IsActive picks the active or inactive variant, so
 * the same tab yields two differently rendered items. The badge, text class and per-tab CSS
 * classes come from tabs implementing IBootstrapTab and are null for other tabs.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;

    /// <summary>
    /// The tab strip constructs this twice per visible tab, once with isActive false and once with
    /// true.
    /// </summary>
    public class BootstrapTabControlTabControl : BootstrapListItemControl {
		public BootstrapTabControlTabControl(TabBase tab, bool isActive)
			: base() {
			this.Tab = tab;
			this.IsActive = isActive;
		}
        protected TabBase Tab { get; private set; }
        protected bool IsActive { get; private set; }
        protected ASPxTabControlBase TabControl {
            get { return this.Tab.TabControl; }
        }
        protected BootstrapTabControlCssClasses CssClasses {
            get { return this.TabControl is IBootstrapTabControlCssClassesOwner
                ? ((IBootstrapTabControlCssClassesOwner)this.TabControl).CssClasses : null; }
        }

        protected override ITemplate Template {
            get { return this.TabControl.GetTabTemplate(this.Tab, this.IsActive); }
        }
        protected override string TemplateContainerID {
            get { return this.TabControl.GetTabTemplateContainerID(this.Tab, this.IsActive); }
        }
        protected override ITemplate TextTemplate {
            get { return this.TabControl.GetTabTextTemplate(this.Tab, this.IsActive); }
        }
        protected override string TextTemplateContainerID {
            get { return this.TabControl.GetTabTextTemplateContainerID(this.Tab, this.IsActive); }
        }
        /// <summary>
        /// Encoded here before the base applies ProtectTextWhitespaces, so tab text renders as text
        /// rather than markup.
        /// </summary>
        protected override string Text {
            get { return this.TabControl.HtmlEncode(this.TabControl.GetTabText(this.Tab)); }
        }
        protected override string IconCssClass {
            get { return this.TabControl.GetTabImage(this.Tab, this.IsActive).SpritePropertiesInternal.CssClass; }
        }
        protected override string TextCssClass {
            get { return this.Tab is IBootstrapTab ? ((IBootstrapTab)this.Tab).TextCssClass : null; }
        }
        protected override string ToolTip {
            get { return this.Tab.ToolTip; }
        }
        protected override bool Enabled {
            get { return this.TabControl.GetTabEnabled(this.Tab); }
        }
        /// <summary>
        /// The active copy counts as selected, so it gets the active state and its link gets no
        /// navigation URL.
        /// </summary>
        protected override bool Selected {
            get { return this.IsActive; }
        }
        protected override string Url {
            get { return this.TabControl.GetTabNavigateUrl(this.Tab, this.IsActive); }
        }
        protected override string Target {
            get { return this.TabControl.GetTabTarget(this.Tab); }
        }
        protected override bool IsAccessible {
            get { return this.TabControl.IsAccessibilityCompliantRender(); }
        }
        protected override BootstrapBadgeProperties Badge {
            get { return this.Tab is IBootstrapTab ? ((IBootstrapTab)this.Tab).Badge : null; }
        }
		/// <summary>
		/// A template replaces the link, so for modes after Bootstrap 3 the state goes on the li
		/// rather than on the link the base would choose.
		/// </summary>
		protected override WebControl StateOwner {
			get {
				if(BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3 && Template != null)
					return this;
				else
					return base.StateOwner;
			}
		}

        protected override void CreateControlHierarchy() {
            base.CreateControlHierarchy();
            if (DesignMode) {
                this.ID = this.TabControl.GetTabElementID(this.Tab, this.IsActive);
            }
        }
        protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// The control-wide tab class is appended first, then the tab's own TabCssClass or
			// ActiveTabCssClass matching this copy.
			RenderUtils.AppendDefaultDXClassName(this, this.IsActive ? CssClasses.ActiveTab : CssClasses.Tab);
			if (this.Tab is IBootstrapTab) {
				RenderUtils.AppendDefaultDXClassName(this, this.IsActive ? ((IBootstrapTab)this.Tab).ActiveTabCssClass : ((IBootstrapTab)this.Tab).TabCssClass);
			}
        }

        /// <summary>
        /// BootstrapTab and BootstrapTabPage get their specific containers and any other tab gets
        /// the generic one, so this never returns null and templates always render here.
        /// </summary>
        protected override TemplateContainerBase CreateTemplateContainer() {
            if (this.Tab is BootstrapTab)
				return new TabControlTemplateContainer((BootstrapTab)this.Tab, this.IsActive);
            if (this.Tab is BootstrapTabPage)
                return new PageControlTemplateContainer((BootstrapTabPage)this.Tab, this.IsActive);
            return new TabControlTemplateContainerBase(this.Tab, this.IsActive);
        }
		protected override bool HasBadgeControl() {
			if(Badge == null)
				return false;
			return base.HasBadgeControl();
		}
	}
}
