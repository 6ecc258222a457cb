/*
 * Renders the error icon of a Bootstrap editor as a span. It picks the icon class from the
 * validation error-image sprite settings and falls back to the editor's IconError class. It tags
 * the span with data-error-image. In ImageWithTooltip mode it either shows the error text as a
 * tooltip or hides itself, depending on whether the editor is in an error state.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	public class BootstrapEditErrorImageControl : ASPxInternalWebControl {
		public BootstrapEditErrorImageControl(ASPxEdit edit) {
			Edit = edit;
		}

		protected ASPxEdit Edit { get; private set; }
		protected BootstrapEditorCssClassesBase EditorCssClasses {
			get {
				// Returns null for editors that do not implement IBootstrapEditorCssClassesOwner,
				// so callers must check for null.
				if(Edit is IBootstrapEditorCssClassesOwner)
					return ((IBootstrapEditorCssClassesOwner)Edit).CssClasses;
				return null;
			}
		}

		protected override bool HasRootTag() {
			return true;
		}
		protected override System.Web.UI.HtmlTextWriterTag TagKey { get { return System.Web.UI.HtmlTextWriterTag.Span; } }
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			string spriteCssClass = Edit.ValidationSettings.ErrorImage.SpritePropertiesInternal.CssClass;
			string editorIconClass = EditorCssClasses != null ? EditorCssClasses.GetIconCssClassForRender("IconError") : string.Empty;
			// A non-empty sprite class takes precedence over the editor's icon class. An editor
			// without CSS classes falls back to an empty string.
			BootstrapRenderUtils.PrepareIconControl(this, !string.IsNullOrEmpty(spriteCssClass) ? spriteCssClass : editorIconClass, Edit.IsAccessibilityCompliantRender(), false);
			Attributes["data-error-image"] = "";

			// In other modes this control decides nothing about its own visibility. The enclosing
			// error text control hides the whole span instead.
			if(Edit.ValidationSettings.ErrorDisplayMode == ErrorDisplayMode.ImageWithTooltip) {
				// The error state holds when the editor is invalid, or in design mode when
				// ShowErrorFrame is set.
				bool showErrorFrame = (Edit.DesignMode && Edit.ShowErrorFrame) || !Edit.IsValid;
				if(showErrorFrame) {
					if(Edit.ValidationSettings.ErrorText != "") Attributes["title"] = Edit.ValidationSettings.ErrorText;
				} else
					BootstrapRenderUtils.SetRenderState(this, BootstrapRenderState.Hidden);
			}
		}
	}
}
