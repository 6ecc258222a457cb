/*
 * Renders the pager's page-size selector as a Bootstrap inline form group: a label, a read-only
 * text input and a dropdown toggle button, followed by a popup menu of sizes.
 * CreateControlHierarchy builds and stores the elements. PrepareControlHierarchy then sets
 * position classes, the input's width and value, and the caret icon, so it needs the hierarchy to
 * have been built first. When the pager is disabled, the input and button are marked disabled and
 * no menu is added; in design mode the menu is also omitted.
 */
using System;
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapPagerPageSizeControl : BootstrapPagerItemControlBase {
		protected PageSizeItemSettings Settings { get; private set; }
		protected WebControl LabelControl { get; private set; }
		protected WebControl InputControl { get; private set; }
		protected WebControl ButtonGroupControl { get; private set; }
		protected WebControl ButtonControl { get; private set; }
		protected WebControl ButtonImageControl { get; private set; }
		public BootstrapPagerPageSizeControl(BootstrapPager pager, PageSizeItemSettings settings)
			: base(pager) {
				Settings = settings;
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		protected override bool HasRootTag() {
			return true;
		}
		/// <summary>
		/// Cleared so a rebuild of the hierarchy does not leave references to controls from an
		/// earlier build.
		/// </summary>
		protected override void ClearControlFields() {
			LabelControl = null;
			InputControl = null;
			ButtonGroupControl = null;
			ButtonControl = null;
			ButtonImageControl = null;
		}
		protected override void CreateControlHierarchy() {
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.FormInline);
			// The root carries two render elements; the pager's Bootstrap sizing applies to the
			// form group and, below, to the input group and the button.
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.FormGroup, Pager.SettingsBootstrap.Sizing);
			CreateLabel(this);
			WebControl inputControlContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			BootstrapRenderUtils.SetRenderElement(inputControlContainer, BootstrapRenderElement.InputGroup, Pager.SettingsBootstrap.Sizing);
			Controls.Add(inputControlContainer);
			CreateInput(inputControlContainer);
			CreateButton(inputControlContainer);
		}
		protected void CreateLabel(WebControl parent) {
			LabelControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Label);
			BootstrapRenderUtils.SetRenderElement(LabelControl, BootstrapRenderElement.FormControlLabel);
			parent.Controls.Add(LabelControl);
			LabelControl.Controls.Add(RenderUtils.CreateLiteralControl(Settings.Caption));
		}
		protected void CreateInput(WebControl parent) {
			InputControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Input);
			RenderUtils.SetStringAttribute(InputControl, "type", "text");
			// Read-only, so the user cannot type a size; the shown value is set from
			// GetPageSizeText during PrepareControlHierarchy.
			RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
			BootstrapRenderUtils.SetRenderElement(InputControl, BootstrapRenderElement.FormControl);
			if(!Pager.IsEnabled()) {
				RenderUtils.SetStringAttribute(InputControl, "disabled", "disabled");
			}
			parent.Controls.Add(InputControl);
		}
		protected void CreateButton(WebControl parent) {
			ButtonGroupControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			BootstrapRenderUtils.SetRenderElement(ButtonGroupControl, BootstrapRenderElement.InputGroupAppendButton);
			parent.Controls.Add(ButtonGroupControl);
			ButtonControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
			BootstrapRenderUtils.SetRenderElement(ButtonControl, BootstrapRenderElement.Button, BootstrapRenderOption.Default, Pager.SettingsBootstrap.Sizing);
			BootstrapRenderUtils.SetRenderElement(ButtonControl, BootstrapRenderElement.DropDownToggle);
			// ARIA attributes are emitted only in accessibility-compliant rendering; aria-expanded
			// starts as false.
			if(Pager.IsAccessibilityCompliantRender()) {
				RenderUtils.SetStringAttribute(ButtonControl, "role", "button");
				RenderUtils.SetStringAttribute(ButtonControl, "aria-haspopup", "true");
				RenderUtils.SetStringAttribute(ButtonControl, "aria-expanded", "false");
				RenderUtils.SetStringAttribute(ButtonControl, "aria-label", AccessibilityUtils.DropDownEditDropDownButtonAltText);
			}
			if(!Pager.IsEnabled()) {
				BootstrapRenderUtils.SetRenderState(ButtonControl, BootstrapRenderState.Disabled);
			}
			ButtonImageControl = BootstrapRenderUtils.CreateIconControl();
			ButtonControl.Controls.Add(ButtonImageControl);
			ButtonGroupControl.Controls.Add(ButtonControl);
			// The menu is added only when the pager is enabled and not in design mode, so a
			// disabled pager renders the toggle with nothing to open.
			if(Pager.IsEnabled() && !DesignMode) {
				CreateDropDownMenu(ButtonGroupControl);
			}
		}
		protected void CreateDropDownMenu(WebControl parent) {
			BootstrapPopupMenu popupMenu = new BootstrapPagerPopupMenu();
			popupMenu.ID = Pager.GetPageSizePopupControlID();
			popupMenu.AllowSelectItem = true;
			popupMenu.SyncSelectionMode = SyncSelectionMode.None;
			// The selector binds the menu to the page-size box by client ID, for example ClientID
			// "P1" and box ID "PSB" give "#P1_PSB".
			popupMenu.PopupElementCssSelector = string.Format("#{0}_{1}", Pager.ClientID, Pager.GetPageSizeBoxID());
			popupMenu.PopupHorizontalAlign = PopupHorizontalAlign.LeftSides;
			popupMenu.PopupVerticalAlign = PopupVerticalAlign.Below;
			List<MenuItem> items = Pager.GetPageSizeMenuItems();
			foreach(MenuItem item in items) {
				// Each source item is copied by text, name and URL; the third argument is passed
				// as an empty string.
				BootstrapMenuItem bsItem = popupMenu.Items.Add(item.Text, item.Name, string.Empty, item.NavigateUrl);
				// An item whose Name is "-1" starts a new group in the menu.
				if(item.Name == "-1")
					bsItem.BeginGroup = true;
				// Selection matches the item Name against the current page size as a string, for
				// example size 20 selects the item named "20". SyncSelectionMode is None, so this
				// loop is the only source of selection.
				if(item.Name == Pager.GetPageSize().ToString())
					bsItem.Selected = true;
			}
			parent.Controls.Add(popupMenu);
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AppendDefaultDXClassName(this, "page-size");
			bool isLeft = Pager.PageSizeItemSettings.Position == PagerPageSizePosition.Left;
			if(isLeft) {
				RenderUtils.AppendDefaultDXClassName(this, "left");
			}
			// Auto-margin classes are added only when the integer value of BootstrapMode exceeds 3
			// and the pager is not in design mode. A left position gets mr-auto and a right
			// position gets ml-auto.
			if((int)BootstrapRenderUtils.BootstrapMode > 3 && !Pager.DesignMode) {
				RenderUtils.AppendDefaultDXClassName(this, isLeft ? "mr-auto" : "ml-auto");
			}
			// InputControl and ButtonImageControl are used without null checks, so
			// CreateControlHierarchy must have run before this method.
			InputControl.Width = Pager.GetPageSizeItemWidth();
			InputControl.Attributes.Add("value", Pager.GetPageSizeText());
			BootstrapRenderUtils.PrepareIconControl(ButtonImageControl, "caret", Pager.IsAccessibilityCompliantRender());
		}
	}
}
