/*
 * Shows a grid's edit form inside a Bootstrap popup window. The constructor fixes settings that
 * never change: hidden at page load, draggable, closed by its button, and 600 wide.
 * CreateControlHierarchy copies caption, resize, header, footer and adaptivity settings from the
 * grid's render helper. It then adds an error area and a content wrapper, which holds the edit
 * form template or, if there is none, a container supplied by a subclass. PrepareControlHierarchy
 * applies size, alignment, offsets and the client init handler, and anchors the popup to an
 * element picked by a CSS selector. The card view subclass shows the edited card's layout, shows
 * editing errors in a danger alert, and anchors the popup to that card.
 */
using System.Web.UI;
using System;
using System.ComponentModel;
using System.Linq;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Internal;
using DevExpress.Web.Resources;
using DevExpress.Web.Rendering;
using HtmlControl = System.Web.UI.HtmlControls.HtmlGenericControl;
namespace DevExpress.Web.Bootstrap.Internal {
	[ViewStateModeById, ToolboxItem(false)]
	public abstract class BSGridEditFormPopup : BootstrapPopupControl {
		public const int DefaultWidth = 600;
		public BSGridEditFormPopup(ASPxGridBase grid, int visibleIndex) {
			Grid = grid;
			VisibleIndex = visibleIndex;
			ShowOnPageLoad = false;
			// RenderHelper is read through Grid, so Grid has to be assigned before this line.
			PopupAnimationType = RenderHelper.GetPopupEditFormPopupAnimationType();
			AllowDragging = true;
			CloseAction = CloseAction.CloseButton;
			Width = DefaultWidth;
		}
		protected ASPxGridBase Grid { get; private set; }
		protected GridRenderHelper RenderHelper { get { return Grid.RenderHelper; } }
		protected int VisibleIndex { get; private set; }
		protected WebControl ContentContainer { get; private set; }
		protected WebControl ContentControl { get; private set; }
		protected Unit WindowWidth { get { return RenderHelper.GetPopupEditFormWidth(); } }
		protected Unit WindowHeight { get { return RenderHelper.GetPopupEditFormHeight(); } }
		protected override void ClearControlFields() {
			ContentContainer = null;
			ContentControl = null;
		}
		protected override bool BindContainersOnCreate() {
			return false;
		}
		protected override void CreateControlHierarchy() {
			// A fixed ID keeps the popup's client-side ID the same on every render.
			ID = "DXPEForm";
			HeaderText = Grid.SettingsText.GetPopupEditFormCaption();
			FooterText = Grid.SettingsText.PopupEditFormFooterText;
			AllowResize = RenderHelper.GetPopupEditFormAllowResize();
			ResizingMode = RenderHelper.GetPopupEditFormResizeMode();
			ShowHeader = RenderHelper.GetPopupEditFormShowHeader();
			ShowCloseButton = RenderHelper.GetPopupEditFormShowCloseButton();
			ShowFooter = RenderHelper.GetPopupEditFormShowFooter();
			MinWidth = RenderHelper.GetPopupEditFormMinWidth();
			MinHeight = RenderHelper.GetPopupEditFormMinHeight();
			CloseOnEscape = RenderHelper.GetPopupEditFormCloseOnEscape();
			SettingsAdaptivity.Assign(RenderHelper.GetPopupEditFormSettingsAdaptivity());
			base.CreateControlHierarchy();
			CreateErrorHtmlControl();
			ContentControl = new BSGridEditFormPopupContainer();
			Controls.Add(ContentControl);
			// A true result means a template was added into ContentControl. The default content
			// container is built only when it returns false.
			if (!RenderHelper.AddEditFormTemplateControl(ContentControl, VisibleIndex)) {
				ContentContainer = CreateContentContainer();
				ContentControl.Controls.Add(ContentContainer);
			}
			EnsureChildControlsRecursive(this, false);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// An empty width from the helper keeps the 600 set in the constructor, and an empty
			// height leaves Height as it was.
			if (!WindowWidth.IsEmpty) Width = WindowWidth;
			if (!WindowHeight.IsEmpty) Height = WindowHeight;
			ClientSideEvents.Init = RenderHelper.Scripts.GetPopupEditFormOnInitFunction();
			PopupElementCssSelector = GetPopupElementCssSelector();
			PopupHorizontalAlign = RenderHelper.GetPopupEditFormHorizontalAlign();
			PopupVerticalAlign = RenderHelper.GetPopupEditFormVerticalAlign();
			PopupHorizontalOffset = RenderHelper.GetPopupEditFormHorizontalOffset();
			PopupVerticalOffset = RenderHelper.GetPopupEditFormVerticalOffset();
			PrepareErrorHtmlControl();
		}
		protected virtual string GetPopupElementCssSelector() {
			// Example: ClientID "grid1" and UniqueID "ctl00$grid1" give "#grid1,
			// [id='ctl00$grid1']". The attribute form matches the raw id even when it holds
			// characters such as '$' that a plain '#' selector cannot.
			return string.Concat("#", Grid.ClientID, ", [id='", Grid.UniqueID, "']");
		}
		protected virtual int GetShowingVisibleIndex() {
			// A negative index falls back to the data proxy's first visible index on the page.
			if (VisibleIndex >= 0)
				return VisibleIndex;
			return RenderHelper.DataProxy.VisibleStartIndex;
		}
		protected abstract WebControl CreateContentContainer();
		protected abstract void CreateErrorHtmlControl();
		protected virtual void PrepareErrorHtmlControl() { }
		protected override bool NeedCreateHierarchyOnInit() {
			return false;
		}
	}
	public class BSCardViewEditFormPopup : BSGridEditFormPopup {
		public BSCardViewEditFormPopup(BootstrapCardView grid, int visibleIndex) : base(grid, visibleIndex) { }
		protected BootstrapCardView Grid {
			get { return (BootstrapCardView)base.Grid; }
		}
		protected new BootstrapCardViewRenderHelper RenderHelper {
			get { return (BootstrapCardViewRenderHelper)base.RenderHelper; }
		}
		protected WebControl ErrorControl { get; private set; }
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			CssClasses.Content = Grid.CssClasses.EditFormCard;
		}
		protected override WebControl CreateContentContainer() {
			return new BSCardViewCardLayout(RenderHelper, VisibleIndex, true);
		}
		protected override void CreateErrorHtmlControl() {
			// The error div is always created. When there is no error it stays empty and is later
			// marked hidden, rather than being left out.
			ErrorControl = RenderUtils.CreateDiv();
			Controls.Add(ErrorControl);
			if (RenderHelper.HasEditingError)
				ErrorControl.Controls.Add(RenderUtils.CreateLiteralControl(RenderHelper.EditingErrorText));
		}
		protected override void PrepareErrorHtmlControl() {
			ErrorControl.SetRenderElement(BootstrapRenderElement.Alert, BootstrapRenderOption.Danger);
			if (!RenderHelper.HasEditingError)
				ErrorControl.SetRenderState(BootstrapRenderState.Hidden);
		}
		protected override string GetPopupElementCssSelector() {
			// When cards are on the page, the popup anchors to the shown card's element, for
			// example "#grid1_" followed by the card ID. When there are none, it falls back to the
			// grid selector.
			if (RenderHelper.DataProxy.VisibleRowCountOnPage > 0)
				return String.Format("#{0}_{1}", Grid.ClientID, RenderHelper.GetCardId(GetShowingVisibleIndex()));
			return base.GetPopupElementCssSelector();
		}
	}
}
