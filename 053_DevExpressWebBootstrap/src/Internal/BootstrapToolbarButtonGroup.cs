/*
 * Builds the server control tree that renders toolbar items as Bootstrap button groups. A plain
 * group walks its items: each item with visible children or a menu template gets its own drop-down
 * group, and any other item gets one control chosen by CreateItemControl. The drop-down group
 * renders the item's own control, then a separate pop-out button in drop-down mode, then the
 * sub-menu list outside design mode. During preparation, each group sets the horizontal or
 * vertical button-group element and, under accessibility rendering, the group role.
 */
using System;
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapToolbarButtonGroup : BootstrapToolbarControlBase {
		public BootstrapToolbarButtonGroup(BootstrapToolbarItemBase parentItem, IEnumerable<BootstrapToolbarItem> items)
			: base(parentItem) {
			Items = items;
		}
		public BootstrapToolbarButtonGroup(BootstrapToolbarItemBase parentItem, BootstrapToolbarItem item)
			: base(parentItem) {
			// This constructor wraps a single item in a one-element list, so
			// CreateControlHierarchy iterates the same way for both constructors.
			Items = new List<BootstrapToolbarItem>() { item };
		}
		public IEnumerable<BootstrapToolbarItem> Items { get; private set; }
		public bool IsDropDownItem { get; set; }
		protected override void CreateControlHierarchy() {
			foreach(BootstrapToolbarItem item in Items) {
				if(item.HasVisibleChildren || Toolbar.GetMenuTemplate(item) != null)
					Controls.Add(new BootstrapToolbarDropDownButtonGroup(item));
				else
					Controls.Add(CreateItemControl(item));
			}
		}
		protected BootstrapToolbarItemControlBase CreateItemControl(BootstrapToolbarItem item) {
			// Precedence is template, then non-empty NavigateUrl, then button. For example, an
			// item with both a template and a URL gets the template control.
			if(item.Template != null)
				return new BootstrapToolbarItemTemplate(item);
			else if(!string.IsNullOrEmpty(item.NavigateUrl))
				return new BootstrapToolbarItemHyperLink(item);
			else
				return new BootstrapToolbarItemButton(item);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			BootstrapRenderUtils.SetRenderElement(this, Orientation == Orientation.Horizontal ? BootstrapRenderElement.ButtonGroup : BootstrapRenderElement.ButtonGroupVertical);
			if(Toolbar.IsAccessibilityCompliantRender())
				RenderUtils.SetStringAttribute(this, "role", "group");
		}
		protected override bool HasRootTag() {
			// In design mode the group has no root tag, and TagKey switches to a span.
			return !DesignMode;
		}
		protected override HtmlTextWriterTag TagKey { get { return DesignMode ? HtmlTextWriterTag.Span : HtmlTextWriterTag.Div; } }
		protected virtual Orientation Orientation { get { return Toolbar.Orientation; } }
	}
	public class BootstrapToolbarDropDownButtonGroup : BootstrapToolbarButtonGroup {
		public BootstrapToolbarDropDownButtonGroup(BootstrapToolbarItem item)
			: base(item, new BootstrapToolbarItem[] { item }) {
		}
		protected override void CreateControlHierarchy() {
			// The parent item is the group's only item, so its own control comes first, ahead of
			// the caret and the list.
			Controls.Add(CreateItemControl((BootstrapToolbarItem)ParentItem));
			// In drop-down mode, the caret goes on a separate button. HasPopOutImage on the item
			// control returns false in that mode, so the caret is never drawn twice.
			if(Toolbar.IsDropDownMode(ParentItem))
				Controls.Add(new BootstrapToolbarPopOutButton((BootstrapToolbarItem)ParentItem));
			if(!DesignMode) {
				if(Toolbar.GetMenuTemplate(ParentItem) != null)
					Controls.Add(new BootstrapSubMenuTemplateListControl(ParentItem));
				else
					Controls.Add(new BootstrapSubMenuListControl(ParentItem));
			}
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			if(Toolbar.IsDropDownMode(ParentItem))
				Attributes["data-toggle"] = "toolbar-dropdownmode";
		}
		protected override bool HasRootTag() {
			return !DesignMode;
		}
		/// <summary>
		/// The orientation is fixed to horizontal, so the item and its pop-out button stay side by
		/// side even when the toolbar is vertical.
		/// </summary>
		protected override Orientation Orientation { get { return Orientation.Horizontal; } }
	}
}
