/*
 * Renders a toolbar item as an HTML button element whose content sits directly inside it. A
 * subclass renders the split-button caret part.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapToolbarItemButton : BootstrapToolbarItemControlBase {
		public BootstrapToolbarItemButton(BootstrapToolbarItem parentItem)
			: base(parentItem) {
		}
		protected override void PrepareItemControl() {
			// Setting type="button" stops the element from defaulting to a submit button inside a
			// form.
			RenderUtils.SetStringAttribute(this, "type", "button");
			RenderUtils.SetStringAttribute(this, "title", ToolTip);
			// The disabled state follows the toolbar's enabled check for this item.
			if(!Toolbar.GetItemEnabled(Item))
				BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.Disabled);
		}
		protected override bool HasLinkControl() {
			return false;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Button; }
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override WebControl ContentContainer { get { return this; } }
	}
}
namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapToolbarPopOutButton : BootstrapToolbarItemButton {
		public BootstrapToolbarPopOutButton(BootstrapToolbarItem parentItem)
			: base(parentItem) {
		}
		protected override void CreateControlHierarchy() {
			// This replaces the base hierarchy, so the button has no text or icon. A caret icon
			// control is created only under Bootstrap 3.
			if(BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3) {
				PopOutControl = BootstrapRenderUtils.CreateIconControl();
				Controls.Add(PopOutControl);
			}
		}
		/// <summary>
		/// Because this is forced true, the base preparation marks the button itself as the
		/// dropdown toggle, since ContentContainer is this control.
		/// </summary>
		protected override bool HasPopOutImage { get { return true; } }
	}
}
