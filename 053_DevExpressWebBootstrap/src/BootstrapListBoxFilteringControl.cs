/*
 * Renders the filter row of a Bootstrap list box as a div that holds a button-edit filter editor.
 * When select-all is enabled and the filter uses compact view, the editor gets a hide button and a
 * separate show button sits beside it, and the root starts with the "collapsed" class. Otherwise
 * the editor goes into an input group with a search icon in front. CreateControlHierarchy builds
 * one of these two layouts, and PrepareControlHierarchy chooses its classes by checking which
 * control fields are non-null. ClearControlFields resets those fields so the checks match the
 * current build. The buttons call client functions with the list box's ClientID.
 */
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapListBoxFilteringControl : ASPxInternalWebControl {
		/// <summary>
		/// Short IDs for the root, the editor and the show button; they become parts of the child
		/// controls' client IDs.
		/// </summary>
		private const string FilterMainElementID = "LBF";
		private const string FilterEditorID = "LBFE";
		private const string ShowFilterEditorButtonID = "LBSFEB";

		protected BootstrapListBox ListBox { get; private set; }

		public BootstrapListBoxFilteringControl(BootstrapListBox listBox) {
			ListBox = listBox;
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		/// <summary>
		/// Both conditions must hold. If compact view is on but select-all is off, the full
		/// input-group layout is used instead.
		/// </summary>
		protected bool NeedShowFilterButton {
			get { return ListBox.IsSelectAllEnabled() && ListBox.FilteringSettings.UseCompactView; }
		}
		protected WebControl InputGroupControl { get; set; }
		protected WebControl InputGroupAddonControl { get; set; }
		protected WebControl InputGroupTextControl { get; set; }
		protected WebControl SearchIconControl { get; set; }
		protected BootstrapButtonEdit FilterEditor { get; set; }
		protected BootstrapButton ShowFilterEditorButton { get; set; }
		protected BootstrapEditButton FilterEditorButton { get; set; }
		/// <summary>
		/// Every field is reset here, because PrepareControlHierarchy uses non-null fields to tell
		/// which layout was built, and a reference left over from an earlier build would apply the
		/// wrong classes.
		/// </summary>
		protected override void ClearControlFields() {
			base.ClearControlFields();
			InputGroupControl = null;
			InputGroupAddonControl = null;
			InputGroupTextControl = null;
			SearchIconControl = null;
			FilterEditor = null;
			ShowFilterEditorButton = null;
			FilterEditorButton = null;
		}
		protected override void CreateControlHierarchy() {
			// The editor is created first because both layouts use it; in compact mode it is added
			// straight to this control and the show button follows it.
			CreateFilterEditor();
			if(NeedShowFilterButton) {
				Controls.Add(FilterEditor);
				CreateShowFilterEditorButton();
				return;
			}
			// Non-compact layout: input group > addon div > text span > search icon, with the
			// editor added after the addon in the same group.
			InputGroupControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			Controls.Add(InputGroupControl);
			InputGroupAddonControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			InputGroupTextControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
			SearchIconControl = Internal.BootstrapRenderUtils.CreateIconControl();
			InputGroupTextControl.Controls.Add(SearchIconControl);
			InputGroupAddonControl.Controls.Add(InputGroupTextControl);
			InputGroupControl.Controls.Add(InputGroupAddonControl);
			InputGroupControl.Controls.Add(FilterEditor);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// The ID is assigned during prepare, so the rendered root always uses the fixed "LBF"
			// ID.
			ID = FilterMainElementID;
			RenderUtils.AppendDefaultDXClassName(this, ListBox.CssClasses.GetCssClassForRender("ListBoxFilter"));
			Internal.BootstrapRenderUtils.SetRenderElement(this, Internal.BootstrapRenderElement.PanelHeading);
			// A non-null show button means the compact layout was built, so the row starts
			// collapsed, and it is animated only when the filtering settings enable animation.
			if(ShowFilterEditorButton != null) {
				RenderUtils.AppendDefaultDXClassName(this, "collapsed");
				if(ListBox.FilteringSettings.EnableAnimation)
					RenderUtils.AppendDefaultDXClassName(this, "animated");
			}
			// Only the non-compact layout sets these fields; the addon gets two render elements,
			// and the icon is set up using the list box's accessibility mode.
			if(InputGroupControl != null) {
				Internal.BootstrapRenderUtils.SetRenderElement(InputGroupControl, Internal.BootstrapRenderElement.InputGroup);
				if(InputGroupAddonControl != null) {
					Internal.BootstrapRenderUtils.SetRenderElement(InputGroupAddonControl,
						Internal.BootstrapRenderElement.InputGroupAddon, Internal.BootstrapRenderElement.InputGroupPrepend);
					Internal.BootstrapRenderUtils.SetRenderElement(InputGroupTextControl, Internal.BootstrapRenderElement.InputGroupText);
					Internal.BootstrapRenderUtils.PrepareIconControl(SearchIconControl, Internal.BootstrapIconCssClasses.GetCssClass(Internal.BootstrapIcon.Search), ListBox.IsAccessibilityCompliantRender(), DesignMode);
					Internal.BootstrapRenderUtils.SetRenderElement(SearchIconControl, Internal.BootstrapRenderElement.TextMuted);
				}
			}
		}
		protected void CreateFilterEditor() {
			FilterEditor = new BootstrapButtonEdit();
			FilterEditor.ID = FilterEditorID;
			// The editor shares the list box's tab index, takes skin settings from it, and keeps
			// no view state; NullText and its display mode come from the filtering settings.
			FilterEditor.TabIndex = ListBox.TabIndex;
			FilterEditor.ParentSkinOwner = ListBox;
			FilterEditor.AutoCompleteType = AutoCompleteType.Disabled;
			FilterEditor.EnableViewState = false;
			FilterEditor.ForceShowClearButtonAlways = true;
			FilterEditor.NullText = ListBox.FilteringSettings.EditorNullText;
			FilterEditor.NullTextDisplayMode = ListBox.FilteringSettings.EditorNullTextDisplayMode;
			// Every button click on the editor runs the client hide-filter call; in compact mode a
			// left-positioned link button is added to trigger it.
			FilterEditor.ClientSideEvents.ButtonClick = GetHideFilterButtonClickHandler();
			FilterEditor.CssClass = ListBox.CssClasses.GetCssClassForRender("ListBoxFilterEdit");
			FilterEditor.CssClasses.Assign(ListBox.CssClasses);
			FilterEditor.CssClasses.Button = "dxbs-list-filter-hide";
			if(NeedShowFilterButton) {
				FilterEditorButton = new BootstrapEditButton();
				FilterEditorButton.Position = ButtonsPosition.Left;
				FilterEditorButton.IconCssClass = ListBox.CssClasses.GetIconCssClassForRender("IconListBoxHideFilterButton");
				FilterEditorButton.RenderOption = BootstrapRenderOption.Link;
				// A tooltip is set only in accessibility-compliant rendering.
				if(ListBox.IsAccessibilityCompliantRender())
					FilterEditorButton.ToolTip = AccessibilityUtils.ListBoxHideFilterText;
				FilterEditor.Buttons.Add(FilterEditorButton);
			}
		}
		protected void CreateShowFilterEditorButton() {
			ShowFilterEditorButton = new BootstrapButton();
			ShowFilterEditorButton.ID = ShowFilterEditorButtonID;
			ShowFilterEditorButton.ParentSkinOwner = ListBox;
			ShowFilterEditorButton.AutoPostBack = false;
			// AutoPostBack is off, so the click runs only the client handler that shows the
			// filter.
			ShowFilterEditorButton.ClientSideEvents.Click = GetShowFilterButtonClickHandler();
			ShowFilterEditorButton.CssClasses.Control = "dxbs-list-filter-show";
			ShowFilterEditorButton.CssClasses.Icon = ListBox.CssClasses.GetIconCssClassForRender("IconListBoxShowFilterButton");
			ShowFilterEditorButton.SettingsBootstrap.RenderOption = BootstrapRenderOption.Link;
			if(ListBox.IsAccessibilityCompliantRender())
				ShowFilterEditorButton.ToolTip = AccessibilityUtils.ListBoxShowFilterText;
			Controls.Add(ShowFilterEditorButton);
		}
		protected string GetShowFilterButtonClickHandler() {
			// The doubled braces produce literal braces. For ClientID "LB1" this gives
			// "function(s, e) { ASPx.ShowListBoxFilter('LB1'); }".
			return string.Format("function(s, e) {{ ASPx.ShowListBoxFilter('{0}'); }}", ListBox.ClientID);
		}
		protected string GetHideFilterButtonClickHandler() {
			return string.Format("function(s, e) {{ ASPx.HideListBoxFilter('{0}'); }}", ListBox.ClientID);
		}
	}
}
