/*
 * Base classes for the Bootstrap grid main controls. BSGridControlBase stores the render helper
 * and exposes the grid, its filter helper and its Bootstrap CSS class sets. BSGridMainControl
 * builds a root div in a fixed order. Toolbars and popups go directly in the root, and everything
 * else goes in an inner panel div: heading, top body, content, bottom body, status bar and batch
 * editors. Subclasses fill the body hooks and popup factories. PanelControl is assigned only
 * during CreateControlHierarchy, before any body hook runs, so hooks can add to it.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Bootstrap.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
	public abstract class BSGridControlBase : ASPxInternalWebControl {
		public BSGridControlBase(GridRenderHelper renderHelper)
			: base() {
			RenderHelper = renderHelper;
		}

		protected ASPxGridBase Grid {
			get { return RenderHelper.Grid; }
		}
		protected GridRenderHelper RenderHelper { get; private set; }
		protected GridFilterHelper FilterHelper {
			get { return Grid.FilterHelper; }
		}

		/// <summary>
		/// Each CSS class accessor returns null when the grid does not implement
		/// IBootstrapGridCssClassesOwner, so callers must check for null, as
		/// PrepareControlHierarchy does.
		/// </summary>
		protected BootstrapGridCssClasses CssClasses {
			get {
				if(Grid is IBootstrapGridCssClassesOwner)
					return ((IBootstrapGridCssClassesOwner)Grid).CssClasses;
				return null;
			}
		}
		protected BootstrapGridEditorCssClasses CssClassesEditor {
			get {
				if(Grid is IBootstrapGridCssClassesOwner)
					return ((IBootstrapGridCssClassesOwner)Grid).CssClassesEditor;
				return null;
			}
		}
		protected BootstrapGridPagerCssClasses CssClassesPager {
			get {
				if(Grid is IBootstrapGridCssClassesOwner)
					return ((IBootstrapGridCssClassesOwner)Grid).CssClassesPager;
				return null;
			}
		}
		protected BootstrapFormLayoutCssClasses CssClassesFormLayout {
			get {
				if(Grid is IBootstrapGridCssClassesOwner)
					return ((IBootstrapGridCssClassesOwner)Grid).CssClassesFormLayout;
				return null;
			}
		}
	}

	public abstract class BSGridMainControl : BSGridControlBase {
		public BSGridMainControl(GridRenderHelper renderHelper)
			: base(renderHelper) {
		}

		/// <summary>
		/// Null until CreateControlHierarchy creates the panel div; subclasses add sibling
		/// containers to it.
		/// </summary>
		protected WebControl PanelControl { get; private set; }

		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected override bool HasRootTag() {
			return true;
		}

		/// <summary>
		/// Popups are skipped at design time and whenever the render helper reports that the grid
		/// is disabled.
		/// </summary>
		protected virtual bool CanRenderPopupControls {
			get { return !DesignMode && RenderHelper.IsGridEnabled; }
		}

		protected override void CreateControlHierarchy() {
			// After a callback error nothing is built, so the root div renders empty.
			if(Grid.IsErrorOnCallbackCore) return;
			Grid.OnBeforeCreateControlHierarchy();
			if(RenderHelper.RequireRenderTopToolbarControl) {
				// The top toolbar is added to this control before the panel div, so it renders
				// above and outside the panel.
				CreateToolbarControl(this, GridToolbarPosition.Top);
			}
			PanelControl = RenderUtils.CreateDiv();
			BootstrapRenderUtils.SetRenderElement(PanelControl, BootstrapRenderElement.Panel);
			Controls.Add(PanelControl);

			if(Grid.Settings.ShowTitlePanel)
				CreateHeadingPanels(PanelControl);

			// These three calls fix the order of the top, content and bottom areas in the rendered
			// panel.
			CreateTopBodyPanels(PanelControl);
			CreateContentBodyPanels(PanelControl);
			CreateBottomBodyPanels(PanelControl);

			if(RenderHelper.RequireRenderStatusBar)
				CreateStatusBarControl(PanelControl);
			if(RenderHelper.AllowBatchEditing)
				CreateBatchEditorsContainer(PanelControl);

			if(RenderHelper.RequireRenderBottomToolbarControl) {
				CreateToolbarControl(this, GridToolbarPosition.Bottom);
			}

			if(CanRenderPopupControls) {
				CreatePopupControls(this);
			}

			// A disabled grid still adds the client object state input after all other children.
			if(!Grid.Enabled)
				Controls.Add(Grid.CreateClientObjectStateInput());
		}

		protected override void PrepareControlHierarchy() {
			RenderUtils.AssignAttributes(Grid, this);
			RenderUtils.SetVisibility(this, Grid.IsClientVisible(), true);
			// The default control class is appended only when the grid supplies Bootstrap CSS
			// classes.
			if(CssClasses != null)
				RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetControlCssClassForRender());
		}

		protected virtual void CreateHeadingPanels(Control parent) {
			BSGridPanelsContainer panelsContainerHeading = new BSGridPanelsContainer(BSGridPanelsContainerType.Heading, CssClasses);
			parent.Controls.Add(panelsContainerHeading);
			panelsContainerHeading.Controls.Add(new BSGridTitle(RenderHelper));
		}
		protected virtual void CreateTopBodyPanels(Control parent) {
		}
		protected virtual void CreateBottomBodyPanels(Control parent) {
		}

		protected virtual void CreateBatchEditorsContainer(Control parent) {
			parent.Controls.Add(new BSGridBatchEditorsContainer(RenderHelper));
		}
		protected virtual void CreateStatusBarControl(Control parent) {
			parent.Controls.Add(new BSGridStatusBar(RenderHelper));
		}

		protected abstract void CreateContentBodyPanels(Control parent);
		protected abstract BSGridEditFormPopup CreateEditFormPopup();

		protected virtual void CreateToolbarControl(Control parent, GridToolbarPosition position) {
		}

		protected virtual void CreatePopupControls(Control parent) {
			if(RenderHelper.RequireRenderEditFormPopup) {
				BSGridEditFormPopup editFormPopup = CreateEditFormPopup();
				parent.Controls.Add(editFormPopup);
				// View state is turned off after the popup joins the tree; the header filter popup
				// below gets the same treatment.
				editFormPopup.EnableViewState = false;
			}
			if(RenderHelper.RequireRenderHeaderFilterPopup) {
				Control headerFilterControl = CreateHeaderFilterControlPopup();
				parent.Controls.Add(headerFilterControl);
				headerFilterControl.EnableViewState = false;
			}
		}

		/// <summary>
		/// Explicit sizes from the render helper take priority. Without an explicit height, the
		/// popup gets a height of 400, also sent to the client as cpInitialHeight, and a minimum of
		/// 80 only if neither a minimum nor a maximum height is set. For example, with no height
		/// and a MaxHeight of 600, the height becomes 400 and no 80 minimum is applied. Width
		/// follows the same rule with a default of 280 and a fallback minimum of 180.
		/// </summary>
		protected virtual BSGridHeaderFilterPopup CreateHeaderFilterControlPopup() {
			BSGridHeaderFilterPopup control = new BSGridHeaderFilterPopup(Grid);
			control.ID = "DXHFP";
			control.PopupHorizontalAlign = PopupHorizontalAlign.WindowCenter;
			control.PopupVerticalAlign = PopupVerticalAlign.WindowCenter;
			if(!RenderHelper.GetHeaderFilterPopupMinHeight().IsEmpty)
				control.MinHeight = RenderHelper.GetHeaderFilterPopupMinHeight();
			if(!RenderHelper.GetHeaderFilterPopupMaxHeight().IsEmpty)
				control.MaxHeight = RenderHelper.GetHeaderFilterPopupMaxHeight();
			if(RenderHelper.GetHeaderFilterPopupHeight().IsEmpty) {
				control.Height = 400;
				control.JSProperties["cpInitialHeight"] = 400;
				if(control.MinHeight.IsEmpty && control.MaxHeight.IsEmpty)
					control.MinHeight = 80;
			} else
				control.Height = RenderHelper.GetHeaderFilterPopupHeight();
			if(!RenderHelper.GetHeaderFilterPopupMinWidth().IsEmpty)
				control.MinWidth = RenderHelper.GetHeaderFilterPopupMinWidth();
			if(!RenderHelper.GetHeaderFilterPopupMaxWidth().IsEmpty)
				control.MaxWidth = RenderHelper.GetHeaderFilterPopupMaxWidth();
			if(RenderHelper.GetHeaderFilterPopupWidth().IsEmpty) {
				control.Width = 280;
				if(control.MinWidth.IsEmpty && control.MaxWidth.IsEmpty)
					control.MinWidth = 180;
			} else
				control.Width = RenderHelper.GetHeaderFilterPopupWidth();
			control.ResizingMode = RenderHelper.GetHeaderFilterPopupResizeMode();
			control.CloseOnEscape = RenderHelper.GetHeaderFilterPopupCloseOnEscape();

			// cpPreventHideHeader is sent to the client only when the header should be shown;
			// otherwise it is left unset.
			if(RenderHelper.GetHeaderFilterPopupShowHeader())
				control.JSProperties["cpPreventHideHeader"] = true;
			control.HeaderText = Grid.SettingsText.HeaderFilterHeaderCaption;

			control.SettingsAdaptivity.Assign(RenderHelper.GetHeaderFilterPopupSettingsAdaptivity());
			// If the adaptivity settings have neither a minimum nor a maximum height, both are set
			// to the explicit popup height, or to 400 when none is given.
			if(control.SettingsAdaptivity.MinHeight.IsEmpty && control.SettingsAdaptivity.MaxHeight.IsEmpty) {
				control.SettingsAdaptivity.MinHeight = !RenderHelper.GetHeaderFilterPopupHeight().IsEmpty ?
					RenderHelper.GetHeaderFilterPopupHeight() : 400;
				control.SettingsAdaptivity.MaxHeight = !RenderHelper.GetHeaderFilterPopupHeight().IsEmpty ?
					RenderHelper.GetHeaderFilterPopupHeight() : 400;
			}
			return control;
		}

		/// <summary>
		/// With createPanelBody false the parent itself is returned; otherwise a PanelBody div is
		/// added to the parent and returned, so callers add their content inside it.
		/// </summary>
		protected virtual Control GetInnerPanelBodyWrapper(Control parent, bool createPanelBody) {
			if(!createPanelBody) {
				return parent;
			}
			WebControl result = RenderUtils.CreateDiv();
			BootstrapRenderUtils.SetRenderElement(result, BootstrapRenderElement.PanelBody);
			parent.Controls.Add(result);
			return result;
		}
	}
}
