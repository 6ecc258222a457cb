/*
 * Builds the outer markup of the Bootstrap tab control: a nav element wrapping a ul tab strip
 * whose items are BootstrapTabControlTabControl instances. Each control keeps the owning
 * ASPxTabControlBase. It reads the CSS class set from that control when the control implements
 * IBootstrapTabControlCssClassesOwner. Every visible tab contributes an inactive li and an active
 * li. The strip later toggles their visibility so that at most one of each pair is shown.
 */
namespace DevExpress.Web.Bootstrap
{
	using System.ComponentModel;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	/// <summary>
	/// Adds field-name slots for the inactive and active tab icon CSS classes to the base data
	/// fields.
	/// </summary>
	public class BootstrapTabDataFields : TabDataFields {
		protected internal string activeTabIconCssClassFieldName;
		protected internal string tabIconCssClassFieldName;

		public BootstrapTabDataFields()
			: base() {
		}
	}
}

namespace DevExpress.Web.Bootstrap.Internal {
	using System.ComponentModel;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	[ToolboxItem(false)]
	public class BootstrapTabControlControlBase : ASPxInternalWebControl {
		public BootstrapTabControlControlBase(ASPxTabControlBase tabControl) : base() {
			this.TabControl = tabControl;
		}
		protected ASPxTabControlBase TabControl { get; private set; }
		/// <summary>
		/// Null when the tab control does not implement IBootstrapTabControlCssClassesOwner.
		/// </summary>
		protected BootstrapTabControlCssClasses CssClasses {
			get { return this.TabControl is IBootstrapTabControlCssClassesOwner
				? ((IBootstrapTabControlCssClassesOwner)this.TabControl).CssClasses : null; }
		}
	}
	public class BootstrapTabControlMainControl : BootstrapTabControlControlBase {
		public BootstrapTabControlMainControl(ASPxTabControlBase tabControl)
			: base(tabControl) {
		}

		protected override bool HasRootTag() {
			return true;
		}
		/// <summary>
		/// With TagKey set to Unknown, the control renders this custom nav tag name.
		/// </summary>
		protected override string TagName {
			get { return "nav"; }
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Unknown; }
		}
		protected override void CreateControlHierarchy() {
			this.Controls.Add(new BootstrapTabControlTabListControl(this.TabControl));
		}
		protected override void PrepareControlHierarchy() {
			// The tab control's attributes are copied onto the nav element before its CSS class
			// and visibility are applied.
			RenderUtils.AssignAttributes(this.TabControl, this);
			RenderUtils.AppendDefaultDXClassName(this, this.CssClasses.GetControlCssClassForRender());
			RenderUtils.SetVisibility(this, this.TabControl.IsClientVisible(), true);
		}
	}
	public class BootstrapTabControlTabListControl : BootstrapTabControlControlBase {
		public BootstrapTabControlTabListControl(ASPxTabControlBase tabControl)
			: base(tabControl) {
		}

		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Ul; }
		}
		/// <summary>
		/// Order matters: for visible tab i, the inactive li sits at index 2*i and the active li at
		/// 2*i+1, which GetTabControl depends on.
		/// </summary>
		protected override void CreateControlHierarchy() {
			for(int iterator = 0; iterator < this.TabControl.TabItems.GetVisibleTabItemCount(); iterator++) {
				this.Controls.Add(new BootstrapTabControlTabControl(this.TabControl.TabItems.GetVisibleTabItem(iterator), false));
				this.Controls.Add(new BootstrapTabControlTabControl(this.TabControl.TabItems.GetVisibleTabItem(iterator), true));
			}
		}
		protected override void PrepareControlHierarchy() {
			for(int iterator = 0; iterator < this.TabControl.TabItems.GetVisibleTabItemCount(); iterator++) {
				var tabItem = this.TabControl.TabItems.GetVisibleTabItem(iterator);
				var isVisible = tabItem.ClientVisible || this.DesignMode;
				// The inactive li is hidden while its tab is active. Otherwise it follows client
				// visibility, or is shown in design mode.
				RenderUtils.SetVisibility(GetTabControl(iterator, false), tabItem.IsActive ? false : isVisible, this.TabControl.UseClientSideVisibility(tabItem) || !isVisible);
				// The active item shows only for an active, visible tab, whether it is enabled
				// or not.
				RenderUtils.SetVisibility(GetTabControl(iterator, true), tabItem.IsActive && isVisible, this.TabControl.UseClientSideVisibility(tabItem) || (tabItem.IsActive && !isVisible));
			}
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Nav, BootstrapRenderElement.NavTabs);
			// Justify uses the Bootstrap justified nav, Right adds the dxbs-right class, and other
			// alignments add nothing.
			if(this.TabControl.TabAlign == TabAlign.Justify) {
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.NavJustified);
			} else if(this.TabControl.TabAlign == TabAlign.Right) {
				RenderUtils.AppendDefaultDXClassName(this, "dxbs-right");
			}
			if(this.TabControl.IsAccessibilityCompliantRender()) {
				RenderUtils.SetStringAttribute(this, "role", "tablist");
			}
		}
		protected BootstrapTabControlTabControl GetTabControl(int index, bool isActive) {
			// Example: tab 2 with isActive true gives 2*2+1 = 5.
			int controlIndex = (index * 2) + (isActive ? 1 : 0);
			return this.Controls[controlIndex] as BootstrapTabControlTabControl;
		}
	}
}
