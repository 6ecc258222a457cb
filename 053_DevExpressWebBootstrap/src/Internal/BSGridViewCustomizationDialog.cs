/*
 * Builds the server-side control tree for the grid's customization dialog. A popup holds a window
 * content made of a header and a content area. The header carries a close button, a tab selector
 * and an apply button. The content area holds two etalon items and then one page for each page
 * type whose ShowCustDialog flag is set. The same four flags, checked in the same order, decide
 * both the tabs and the pages. Each control builds its children in CreateControlHierarchy and adds
 * CSS classes and visibility in PrepareControlHierarchy, so the prepare step reads properties
 * assigned during creation.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;

#pragma warning disable 1591

namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// Popup that hosts the dialog; the constructor fixes the ID to "DXCDWindow", drops header and
	/// footer, closes through the close button or Escape and slides in.
	/// </summary>
	[ViewStateModeById, ToolboxItem(false)]
	public class BSGridViewCustomizationDialogPopup : BootstrapPopupControl {
		/// <summary>
		/// Fallbacks used only when the grid's customization-dialog adaptivity settings leave
		/// MinWidth or MaxWidth empty.
		/// </summary>
		public const int DefaultMinWidth = 200;
		public const int DefaultMaxWidth = 704;
		public BSGridViewCustomizationDialogPopup(BootstrapGridViewRenderHelper renderHelper) {
			RenderHelper = renderHelper;
			ID = "DXCDWindow";
			ShowHeader = false;
			ShowFooter = false;
			CloseAction = CloseAction.CloseButton;
			PopupAnimationType = AnimationType.Slide;
			CloseOnEscape = true;
		}
		public BootstrapGridViewRenderHelper RenderHelper { get; private set; }
		protected BootstrapGridView Grid { get { return RenderHelper.Grid; } }
		/// <summary>
		/// Copies the grid's adaptivity settings and fills empty limits before the base builds the
		/// popup; for example, an empty MaxWidth becomes 704 while a set MinWidth of 300 is kept.
		/// The base children are then cleared, so the window content ends up as the popup's only
		/// child control.
		/// </summary>
		protected override void CreateControlHierarchy() {
			SettingsAdaptivity.Assign(Grid.SettingsPopup.CustomizationDialog.SettingsAdaptivity);
			var minWidth = SettingsAdaptivity.MinWidth;
			if(minWidth.IsEmpty)
				SettingsAdaptivity.MinWidth = DefaultMinWidth;
			if(SettingsAdaptivity.MaxWidth.IsEmpty)
				SettingsAdaptivity.MaxWidth = DefaultMaxWidth;
			base.CreateControlHierarchy();
			Controls.Clear();
			Controls.Add(new BSGridViewCustomizationDialogWindowContent(RenderHelper));
		}
		/// <summary>
		/// Forces ShowOnPageLoad off before base preparation, whatever was set on the popup
		/// earlier.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			this.ShowOnPageLoad = false;
			base.PrepareControlHierarchy();
		}
	}
	/// <summary>
	/// Shared base for the dialog parts. Grid and RenderHelper are re-exposed through casts, so the
	/// helper passed in must be a BootstrapGridViewRenderHelper whose grid is a BootstrapGridView.
	/// </summary>
	public class BSGridViewControlBase : BSGridControlBase {
		public BSGridViewControlBase(BootstrapGridViewRenderHelper renderHelper)
			: base(renderHelper) {
		}
		protected BootstrapGridView Grid { get { return (BootstrapGridView)base.Grid; } }
		protected BootstrapGridViewRenderHelper RenderHelper { get { return (BootstrapGridViewRenderHelper)base.RenderHelper; } }
	}
	/// <summary>
	/// Dialog body inside the popup; the header is created before the content, which fixes their
	/// order among the children.
	/// </summary>
	public class BSGridViewCustomizationDialogWindowContent : BSGridViewControlBase {
		public BSGridViewCustomizationDialogWindowContent(BootstrapGridViewRenderHelper renderHelper)
			: base(renderHelper) {
		}
		protected WebControl Header { get; private set; }
		protected WebControl Content { get; private set; }
		protected WebControl TabSelectorContainer { get; private set; }
		protected override void CreateControlHierarchy() {
			CreateHeader();
			CreateContent();
		}
		/// <summary>
		/// Adds three divs to the header in render order: close button, tab selector and apply
		/// button. The tab selector's div is kept in TabSelectorContainer so
		/// PrepareControlHierarchy can add its class.
		/// </summary>
		protected virtual void CreateHeader() {
			Header = GridRenderHelper.CreateDiv(this, "DXCDHeader");
			var closeButtonContainer = GridRenderHelper.CreateDiv(Header);
			closeButtonContainer.Controls.Add(RenderHelper.CreateCommandButtonControl(GridCommandButtonType.Close, -1, false));
			TabSelectorContainer = GridRenderHelper.CreateDiv(Header);
			TabSelectorContainer.Controls.Add(CreateTabSelector());
			var applyButtonContainer = GridRenderHelper.CreateDiv(Header);
			applyButtonContainer.Controls.Add(RenderHelper.CreateCommandButtonControl(GridCommandButtonType.ApplyCustomization, -1, false));
		}
		protected virtual void CreateContent() {
			Content = GridRenderHelper.CreateDiv(this, "DXCDContent");
			Content.Controls.Add(new BSGridViewCustDialogContent(RenderHelper));
		}
		/// <summary>
		/// Overridable hook for the tab selector control.
		/// </summary>
		protected virtual WebControl CreateTabSelector() {
			return new BSGridViewCustomizationDialogTabSelector(RenderHelper);
		}
		/// <summary>
		/// Depends on CreateControlHierarchy having assigned Header, Content and
		/// TabSelectorContainer.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			RenderUtils.AppendDefaultDXClassName(TabSelectorContainer, "dxgvCD_TSC");
			RenderUtils.AppendDefaultDXClassName(Header, "dxbs-cd-header");
			RenderUtils.AppendDefaultDXClassName(Content, "dxbs-cd-content");
		}
	}
	/// <summary>
	/// Hidden div with ID "DXCDFREC" that holds one auto-filter editor for each column returned by
	/// GetInsufficientAutoFilterColumns; the grid's ShowFilterRow setting is passed to that column
	/// lookup.
	/// </summary>
	public class BSGridViewCustomizationDialogFilterEditorsContainer : BSGridViewControlBase {
		public BSGridViewCustomizationDialogFilterEditorsContainer(BootstrapGridViewRenderHelper renderHelper)
			: base(renderHelper) {
			ID = "DXCDFREC";
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected GridViewFilterHelper FilterHelper { get { return (GridViewFilterHelper)base.FilterHelper; } }
		/// <summary>
		/// Each editor gets its own wrapper div. The render helper creates the editor inside the
		/// wrapper, and the filter helper then prepares it for that column.
		/// </summary>
		protected override void CreateControlHierarchy() {
			var columns = Grid.ColumnHelper.GetInsufficientAutoFilterColumns(Grid.Settings.ShowFilterRow);
			foreach(GridViewDataColumn column in columns) {
				var wrapper = GridRenderHelper.CreateDiv(this);
				ASPxEditBase editor = RenderHelper.CreateAutoFilterEditor(wrapper, column);
				FilterHelper.PrepareAutoFilterEditor(editor, column);
			}
		}
		/// <summary>
		/// Base preparation runs first; the container is then marked not visible through
		/// RenderUtils.SetVisibility.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			RenderUtils.SetVisibility(this, false, true);
		}
	}
	/// <summary>
	/// Tab strip of the dialog header: two shadow divs followed by a wrapper div that holds a
	/// BootstrapTabControl.
	/// </summary>
	public class BSGridViewCustomizationDialogTabSelector : BSGridViewControlBase {
		public BSGridViewCustomizationDialogTabSelector(BootstrapGridViewRenderHelper renderHelper) : base(renderHelper) { }
		protected ASPxGridViewTextSettings SettingsText { get { return RenderHelper.Grid.SettingsText; } }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected WebControl LeftShadowDiv { get; set; }
		protected WebControl RightShadowDiv { get; set; }
		protected WebControl ButtonsWrapper { get; set; }
		protected BootstrapTabControl TabControl { get; set; }
		protected override void CreateControlHierarchy() {
			LeftShadowDiv = GridRenderHelper.CreateDiv(this);
			RightShadowDiv = GridRenderHelper.CreateDiv(this);
			ButtonsWrapper = GridRenderHelper.CreateDiv(this);
			TabControl = CreateTabControl();
			ButtonsWrapper.Controls.Add(TabControl);
		}
		/// <summary>
		/// Tabs are added in a fixed order: Sort, Group, Filter, ColumnChooser. Each is added only
		/// when the matching ShowCustDialog flag is set, in the same order
		/// BSGridViewCustDialogContent uses for its pages. With grouping turned off, for example,
		/// the tabs are Sort, Filter and ColumnChooser. View state is off, and the grid acts as
		/// skin owner.
		/// </summary>
		protected virtual BootstrapTabControl CreateTabControl() {
			var tabControl = new BootstrapTabControl() { ID = "DXCDPageControl", EnableViewState = false, ParentSkinOwner = RenderHelper.Grid };
			if(RenderHelper.ShowCustDialogSortingPage)
				tabControl.Tabs.Add(SettingsText.GetCustDialogSortTab(), "Sort");
			if(RenderHelper.ShowCustDialogGroupingPage)
				tabControl.Tabs.Add(SettingsText.GetCustDialogGroupTab(), "Group");
			if(RenderHelper.ShowCustDialogFilteringPage)
				tabControl.Tabs.Add(SettingsText.GetCustDialogFilterTab(), "Filter");
			if(RenderHelper.ShowCustDialogColumnChooserPage)
				tabControl.Tabs.Add(SettingsText.GetCustDialogColumnChooserTab(), "ColumnChooser");
			return tabControl;
		}
		/// <summary>
		/// Uses the three divs stored by CreateControlHierarchy.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			RenderUtils.AppendDefaultDXClassName(this, "dxgvCD_TS");
			RenderUtils.AppendDefaultDXClassName(LeftShadowDiv, "dxgvCD_TSLS");
			RenderUtils.AppendDefaultDXClassName(RightShadowDiv, "dxgvCD_TSRS");
			RenderUtils.AppendDefaultDXClassName(ButtonsWrapper, "dxgvCD_TSBW");
		}
	}
	/// <summary>
	/// Dialog content: the two etalon items are always added first, then one page for each enabled
	/// page type, in the order used by the tab selector.
	/// </summary>
	public class BSGridViewCustDialogContent : BSGridViewControlBase {
		public BSGridViewCustDialogContent(BootstrapGridViewRenderHelper renderHelper)
			: base(renderHelper) {
		}
		protected override void CreateControlHierarchy() {
			Controls.Add(CreateEtalonColumnItem());
			Controls.Add(CreateEtalonFilterItem());
			if(RenderHelper.ShowCustDialogSortingPage)
				Controls.Add(CreateSortingPage());
			if(RenderHelper.ShowCustDialogGroupingPage)
				Controls.Add(CreateGroupingPage());
			if(RenderHelper.ShowCustDialogFilteringPage)
				Controls.Add(CreateFilteringPage());
			if(RenderHelper.ShowCustDialogColumnChooserPage)
				Controls.Add(CreateFieldChooserPage());
		}
		/// <summary>
		/// Overridable factory hooks; sorting, grouping and column-chooser pages share the
		/// draggable-column page class and differ only in page type.
		/// </summary>
		protected virtual WebControl CreateEtalonColumnItem() {
			return new BSGridViewCustDialogEtalonColumnItem(RenderHelper);
		}
		protected virtual WebControl CreateEtalonFilterItem() {
			return new BSGridViewCustDialogEtalonFilterItem(RenderHelper);
		}
		protected virtual BSGridViewCustDialogPage CreateSortingPage() {
			return new BSGridViewCustDialogDraggableColumnPage(RenderHelper, GridViewCustDialogPageType.Sorting);
		}
		protected virtual BSGridViewCustDialogPage CreateGroupingPage() {
			return new BSGridViewCustDialogDraggableColumnPage(RenderHelper, GridViewCustDialogPageType.Grouping);
		}
		protected virtual BSGridViewCustDialogPage CreateFieldChooserPage() {
			return new BSGridViewCustDialogDraggableColumnPage(RenderHelper, GridViewCustDialogPageType.Column);
		}
		/// <summary>
		/// Filtering uses its own page class.
		/// </summary>
		protected virtual BSGridViewCustDialogPage CreateFilteringPage() {
			return new BSGridViewCustDialogFilteringPage(RenderHelper, GridViewCustDialogPageType.Filtering);
		}
	}
	/// <summary>
	/// Base for dialog pages. Each page is a div whose ID comes from GetCustDialogPageID for its
	/// page type and which is marked not visible when prepared.
	/// </summary>
	public abstract class BSGridViewCustDialogPage : BSGridViewControlBase {
		public BSGridViewCustDialogPage(BootstrapGridViewRenderHelper renderHelper, GridViewCustDialogPageType pageType)
			: base(renderHelper) {
			ID = GridViewRenderHelper.GetCustDialogPageID(pageType);
			PageType = pageType;
		}
		protected GridViewCustDialogPageType PageType { get; private set; }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.SetVisibility(this, false, true);
		}
	}
	/// <summary>
	/// Page with a drag area. Sorting and grouping pages add an expand button and a list area; the
	/// column-chooser page has a bare drag area.
	/// </summary>
	public class BSGridViewCustDialogDraggableColumnPage : BSGridViewCustDialogPage {
		public BSGridViewCustDialogDraggableColumnPage(BootstrapGridViewRenderHelper renderHelper, GridViewCustDialogPageType pageType)
			: base(renderHelper, pageType) {
		}
		protected ASPxGridViewTextSettings SettingsText { get { return RenderHelper.Grid.SettingsText; } }
		/// <summary>
		/// True only for Sorting and Grouping; the column-chooser page type makes it false.
		/// </summary>
		protected bool ShowListArea { get { return PageType == GridViewCustDialogPageType.Sorting || PageType == GridViewCustDialogPageType.Grouping; } }
		protected WebControl DragAreaWrapper { get; set; }
		protected WebControl DragAreaExpandButton { get; set; }
		protected WebControl ExpandButtonIcon { get; set; }
		protected WebControl CollapseButtonIcon { get; set; }
		protected WebControl DragAreaControl { get; set; }
		protected WebControl DragAreaEmptyTextContainer { get; set; }
		protected WebControl ListAreaControl { get; set; }
		protected WebControl ListAreaCaption { get; set; }
		protected WebControl ListAreaItemsWrapper { get; set; }
		/// <summary>
		/// For Sorting or Grouping the tree is: wrapper holding the drag area (with its empty text)
		/// and the expand button (with two icons), then the list area (caption plus items wrapper).
		/// For Column, only the drag area div is created, directly under the page. DragAreaWrapper
		/// is non-null exactly when ShowListArea is true.
		/// </summary>
		protected override void CreateControlHierarchy() {
			if(ShowListArea)
				DragAreaWrapper = GridRenderHelper.CreateDiv(this);
			var dragAreaCreator = DragAreaWrapper != null ? DragAreaWrapper : this;
			DragAreaControl = GridRenderHelper.CreateDiv(dragAreaCreator);
			if(ShowListArea) {
				DragAreaEmptyTextContainer = GridRenderHelper.CreateDiv(DragAreaControl);
				// Only Sorting and Grouping reach this branch, so any other type gets the grouping
				// text.
				string dragAreaText = PageType == GridViewCustDialogPageType.Sorting
					? SettingsText.GetCustDialogSortPageEmptyDragArea()
					: SettingsText.GetCustDialogGroupPageEmptyDragArea();
				DragAreaEmptyTextContainer.Controls.Add(new LiteralControl(dragAreaText));
			}
			if(DragAreaWrapper != null) {
				DragAreaExpandButton = GridRenderHelper.CreateDiv(DragAreaWrapper);
				ExpandButtonIcon = BootstrapRenderUtils.CreateIconControl();
				CollapseButtonIcon = BootstrapRenderUtils.CreateIconControl();
				DragAreaExpandButton.Controls.Add(ExpandButtonIcon);
				DragAreaExpandButton.Controls.Add(CollapseButtonIcon);
			}
			if(ShowListArea) {
				ListAreaControl = GridRenderHelper.CreateDiv(this);
				ListAreaCaption = GridRenderHelper.CreateDiv(ListAreaControl);
				ListAreaItemsWrapper = GridRenderHelper.CreateDiv(ListAreaControl);
				// Caption text of the list area, again chosen by page type.
				string dragAreaText = PageType == GridViewCustDialogPageType.Sorting
					? SettingsText.GetCustDialogSortPageListArea()
					: SettingsText.GetCustDialogGroupPageListArea();
				ListAreaCaption.Controls.Add(RenderUtils.CreateLiteralControl(dragAreaText));
			}
		}
		/// <summary>
		/// Base preparation hides the page first. The null checks skip the parts that exist only on
		/// sorting and grouping pages, while DragAreaControl is always created.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			RenderUtils.AppendDefaultDXClassName(DragAreaControl, "dxbs-cd-drag-area");
			if(DragAreaWrapper != null)
				RenderUtils.AppendDefaultDXClassName(DragAreaWrapper, "dxgvCD_DAW");
			if(DragAreaExpandButton != null) {
				// The expand button renders as a Bootstrap panel and starts out not visible.
				DragAreaExpandButton.SetRenderElement(BootstrapRenderElement.Panel, BootstrapRenderOption.Default, false);
				RenderUtils.AppendDefaultDXClassName(DragAreaExpandButton, "dxgvCD_DAEB");
				RenderUtils.SetVisibility(DragAreaExpandButton, false, true);
			}
			if(DragAreaEmptyTextContainer != null) {
				RenderUtils.AppendDefaultDXClassName(DragAreaEmptyTextContainer, "dxgvCD_DAETC");
			}
			if(ExpandButtonIcon != null) {
				// Icon classes come from the grid's CSS classes for the expand and collapse icons.
				BootstrapRenderUtils.PrepareIconControl(ExpandButtonIcon, Grid.CssClasses.GetIconCssClassForRender("IconCustomizationDialogExpand"), false, false);
				RenderUtils.AppendDefaultDXClassName(ExpandButtonIcon, "dxgvCD_DAEI");
			}
			if(CollapseButtonIcon != null) {
				BootstrapRenderUtils.PrepareIconControl(CollapseButtonIcon, Grid.CssClasses.GetIconCssClassForRender("IconCustomizationDialogCollapse"), false, false);
				RenderUtils.AppendDefaultDXClassName(CollapseButtonIcon, "dxgvCD_DACI");
			}
			if(ListAreaControl != null) {
				RenderUtils.AppendDefaultDXClassName(ListAreaControl, "dxbs-cd-list-area");
			}
			if(ListAreaCaption != null) {
				ListAreaCaption.SetRenderElement(BootstrapRenderElement.PageHeader);
				RenderUtils.AppendDefaultDXClassName(ListAreaCaption, "dxgvCD_LAC");
			}
			if(ListAreaItemsWrapper != null) {
				RenderUtils.AppendDefaultDXClassName(ListAreaItemsWrapper, "dxgvCD_LAIW");
			}
		}
	}
	/// <summary>
	/// Filtering page adds no children of its own, so it renders only the hidden div with its page
	/// ID.
	/// </summary>
	public class BSGridViewCustDialogFilteringPage : BSGridViewCustDialogPage {
		public BSGridViewCustDialogFilteringPage(BootstrapGridViewRenderHelper renderHelper, GridViewCustDialogPageType pageType) : base(renderHelper, pageType) { }
	}
}
#pragma warning restore 1591
