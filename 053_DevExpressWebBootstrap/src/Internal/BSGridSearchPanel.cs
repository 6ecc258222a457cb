/*
 * Builds the grid search panel as a div that holds the search editor and the optional apply and
 * clear buttons supplied by a subclass. If either button renders with the Default Bootstrap
 * option, the editor and those buttons go into an input group whose trailing span holds the
 * buttons. Under Bootstrap 3 the group is wrapped in an extra div. Buttons with other render
 * options are placed directly in the panel after the editor. The card view subclass builds each
 * button through the render helper, and only when the search panel settings ask for it.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap.Internal {
	public abstract class BSGridSearchPanel : BSGridControlBase {
		public BSGridSearchPanel(GridRenderHelper renderHelper)
			: base(renderHelper) {
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected ASPxEditBase Editor { get; private set; }
		protected WebControl InputGroup { get; private set; }
		protected WebControl ButtonWrapper { get; private set; }
		protected override void CreateControlHierarchy() {
			var applyButton = CreateApplyButton();
			var clearButton = CreateClearButton();
			// Both buttons are created first because they decide whether an input group is needed.
			// A null button never requires one.
			if (CheckButtonWrapperRequired(applyButton) || CheckButtonWrapperRequired(clearButton)) {
				InputGroup = RenderUtils.CreateDiv();
				if (BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3) {
					var row = RenderUtils.CreateDiv();
					Controls.Add(row);
					row.Controls.Add(InputGroup);
				} else {
					Controls.Add(InputGroup);
				}
				ButtonWrapper = RenderUtils.CreateSpan();
			}
			// Without an input group, the editor sits directly in the panel.
			CreateSearchEditor(InputGroup ?? this);
			// The span is added after the editor, so the buttons follow the input inside the
			// group.
			if (InputGroup != null) InputGroup.Controls.Add(ButtonWrapper);
			AddButton(applyButton);
			AddButton(clearButton);
		}
		protected virtual void CreateSearchEditor(WebControl container) {
			Editor = FilterHelper.CreateSearchPanelEditor(container, "DXSE");
			if (Editor is IBootstrapEditorCssClassesOwner && CssClassesEditor != null)
				((IBootstrapEditorCssClassesOwner)Editor).CssClasses.Assign(CssClassesEditor);
		}
		protected abstract Control CreateApplyButton();
		protected abstract Control CreateClearButton();
		protected virtual bool CheckApplyButtonRenderRequired() {
			return Grid.SettingsSearchPanel.ShowApplyButton;
		}
		protected virtual bool CheckClearButtonRenderRequired() {
			return Grid.SettingsSearchPanel.ShowClearButton;
		}
		bool CheckButtonWrapperRequired(Control button) {
			return button is IBSInternalButtonOwner && ((IBSInternalButtonOwner)button).RenderOption == BootstrapRenderOption.Default;
		}
		void AddButton(Control button) {
			if (button != null) {
				(CheckButtonWrapperRequired(button) ? ButtonWrapper : this).Controls.Add(button);
			}
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AppendDefaultDXClassName(this, "dxbs-search-panel");
			if (InputGroup != null) {
				InputGroup.SetRenderElement(BootstrapRenderElement.InputGroup);
				// ButtonWrapper is never null here, since it is created together with InputGroup.
				ButtonWrapper.SetRenderElement(BootstrapRenderElement.InputGroupAppendButton);
			}
			var editBase = Editor as ASPxEdit;
			if (editBase != null) editBase.ForceUseValueChangedClientEvent();
		}
		HorizontalAlign GetSearchPanelHorizontalAlign() {
			return this.RenderHelper.GetSearchPanelStyle().HorizontalAlign;
		}
	}
	public class BSCardViewSearchPanel : BSGridSearchPanel {
		public BSCardViewSearchPanel(GridRenderHelper renderHelper) : base(renderHelper) { }
		protected override Control CreateApplyButton() {
			if (!CheckApplyButtonRenderRequired()) return null;
			return CreateButton(GridCommandButtonType.SearchPanelApplyButton);
		}
		protected override Control CreateClearButton() {
			if (!CheckClearButtonRenderRequired()) return null;
			return CreateButton(GridCommandButtonType.SearchPanelClearButton);
		}
		protected virtual Control CreateButton(GridCommandButtonType buttonType) {
			return RenderHelper.CreateCommandButtonControl(buttonType, -1, false);
		}
	}
}
