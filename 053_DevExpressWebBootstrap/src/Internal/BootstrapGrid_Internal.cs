/*
 * Container and title controls for the Bootstrap grid. BSGridPanelsContainer always renders a div
 * and, by container type, marks it as a panel heading or a panel body. It also appends the
 * matching class from the grid CSS classes when those are given. BSGridTitle shows the title
 * template when the render helper adds one, and otherwise a literal that takes the grid's title
 * text.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Rendering;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BSGridPanelsContainer : ASPxInternalWebControl {
		public BSGridPanelsContainer(BSGridPanelsContainerType containerType, BootstrapGridCssClasses cssClasses) {
			ContainerType = containerType;
			CssClasses = cssClasses;
		}

		protected BSGridPanelsContainerType ContainerType { get; private set; }
		protected BootstrapGridCssClasses CssClasses { get; private set; }

		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// Heading maps to the panel heading element. BodyTop and BodyBottom both map to the
			// panel body and differ only in CSS class. Any other type gets only the base
			// preparation.
			switch(ContainerType) {
				case BSGridPanelsContainerType.Heading:
					BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.PanelHeading);
					// The CSS classes may be null; the render element is still set without them.
					if(CssClasses != null) {
						RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetCssClassForRender("PanelHeading"));
					}
					break;
				case BSGridPanelsContainerType.BodyTop:
					BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.PanelBody);
					if(CssClasses != null) {
						RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetCssClassForRender("PanelBodyTop"));
					}
					break;
				case BSGridPanelsContainerType.BodyBottom:
					BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.PanelBody);
					if(CssClasses != null) {
						RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetCssClassForRender("PanelBodyBottom"));
					}
					break;
			}
		}
		protected override bool HasRootTag() {
			// Returning true makes the control emit its own div tag, as set by TagKey.
			return true; 
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
	}

	public class BSGridTitle : BSGridControlBase {
		public BSGridTitle(GridRenderHelper renderHelper) : base(renderHelper) {
		}
		protected LiteralControl TextControl { get; private set; }

		protected override void CreateControlHierarchy() {
			// A literal is created only when the helper adds no title template.
			if(!RenderHelper.AddTitleTemplateControl(this)) {
				TextControl = RenderUtils.CreateLiteralControl();
				Controls.Add(TextControl);
			}
		}
		protected override void PrepareControlHierarchy() {
			// The literal exists only without a template, so the title text is filled in only
			// then.
			if(TextControl != null) {
				TextControl.Text = Grid.SettingsText.Title;
			}
		}
	}
}
