/*
 * Shared base for toolbar item controls. It maps each rendering property of the list item control
 * onto the toolbar's per-item getters, so a template, text, URL or enabled state is always
 * resolved by the owning BootstrapToolbar. Creation adds a caret icon when HasPopOutImage is true.
 * Preparation then applies the active state, the popout and caret classes, and the item's CSS
 * classes and Bootstrap button element to ContentContainer.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap;

namespace DevExpress.Web.Bootstrap.Internal {
	public abstract class BootstrapToolbarItemControlBase : BootstrapListItemControl {
		public BootstrapToolbarItemControlBase(BootstrapToolbarItem item) {
			Item = item;
		}
		protected BootstrapToolbarItem Item { get; private set; }
		protected BootstrapToolbar Toolbar { get { return (BootstrapToolbar)Item.Menu; } }
		protected WebControl PopOutControl { get; set; }
		protected override bool IsAccessibilityPresentation { get { return false; } }
		protected override void ClearControlFields() {
			// This clears the reference so a rebuilt hierarchy does not keep the previous caret
			// control.
			PopOutControl = null;
		}
		protected override TemplateContainerBase CreateTemplateContainer() {
			return new MenuItemTemplateContainer(Item);
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			// The caret is appended after the base content inside ContentContainer, so it follows
			// the text and icon.
			if(HasPopOutImage) {
				PopOutControl = BootstrapRenderUtils.CreateIconControl();
				ContentContainer.Controls.Add(PopOutControl);
			}
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// Active is set when the toolbar reports this item as a parent of the current item. It
			// goes on StateOwner, which is the link for hyperlink items.
			if(Toolbar.IsCurrentItemParent(Item))
				BootstrapRenderUtils.SetRenderState(StateOwner, BootstrapRenderState.Active);
			if(PopOutControl != null) {
				RenderUtils.AppendDefaultDXClassName(PopOutControl, "popout");
				BootstrapRenderUtils.PrepareIconControl(PopOutControl, "caret", Toolbar.IsAccessibilityCompliantRender(), false);
			}
			if(ContentContainer != null) {
				// The element is marked as a dropdown toggle only when it carries its own caret.
				if(HasPopOutImage)
					BootstrapRenderUtils.SetRenderElement(ContentContainer, BootstrapRenderElement.DropDownToggle);
				// The toolbar's item class is added before the item's own CssClass.
				RenderUtils.AppendDefaultDXClassName(ContentContainer, Toolbar.CssClasses.Item);
				RenderUtils.AppendDefaultDXClassName(ContentContainer, Item.CssClass);
				// SettingsBootstrap.RenderOption selects the Bootstrap button variant.
				BootstrapRenderUtils.SetRenderElement(ContentContainer, BootstrapRenderElement.Button, Item.SettingsBootstrap.RenderOption, false);
			}
		}
		/// <summary>
		/// This is true when the toolbar wants a pop-out image and the item is not in drop-down
		/// mode. In drop-down mode, BootstrapToolbarPopOutButton shows the caret instead.
		/// </summary>
		protected virtual bool HasPopOutImage { get { return Toolbar.HasPopOutImage(Item) && !Toolbar.IsDropDownMode(Item); } }
		protected override bool IsDropDownMenuItem {
			get { return false; }
		}
		protected override ITemplate Template {
			get { return Toolbar.GetItemTemplate(Item); }
		}
		protected override string TemplateContainerID {
			get { return Toolbar.GetItemTemplateContainerID(Item); }
		}
		protected override ITemplate TextTemplate {
			get { return Toolbar.GetItemTextTemplate(Item); }
		}
		protected override string TextTemplateContainerID {
			get { return Toolbar.GetItemTextTemplateContainerID(Item); }
		}
		protected override string Text {
			// Text is HTML-encoded before rendering.
			get { return Toolbar.HtmlEncode(Toolbar.GetItemText(Item)); }
		}
		protected override string IconCssClass {
			get { return Item.Image.SpritePropertiesInternal.CssClass; }
		}
		protected override string TextCssClass {
			get { return Item.TextCssClass; }
		}
		protected override string ToolTip {
			get { return Toolbar.GetItemLinkToolTip(Item); }
		}
		protected override bool Enabled {
			get { return Toolbar.GetItemEnabled(Item); }
		}
		protected override bool Selected {
			get { return Toolbar.IsCurrentItem(Item); }
		}
		protected override string Url {
			get { return Toolbar.GetItemNavigateUrl(Item); }
		}
		protected override string Target {
			get { return Toolbar.GetItemTarget(Item); }
		}
		protected override bool IsAccessible {
			get { return Toolbar.IsAccessibilityCompliantRender(); }
		}
		protected override BootstrapBadgeProperties Badge { get { return Item.Badge; } }
	}
}
