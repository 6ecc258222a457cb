/*
 * Adds a way for grid cells to get the CSS class used to render hyperlink display controls.
 */
namespace DevExpress.Web.Bootstrap {
	public class BootstrapGridEditorCssClasses : BootstrapEditorCssClasses {
		public BootstrapGridEditorCssClasses(ASPxWebControl control) : base(control) { }

		protected internal string GetHyperlinkDisplayControlCssClass() {
			return GetCssClassForRender("Hyperlink", false, true);
		}
	}
}
