/*
 * Builds the div-rooted header or footer element of a Bootstrap popup. When a full Template
 * exists, it is instantiated into a template container and nothing else is rendered. Otherwise a
 * hyperlink is created, and it either hosts the content template or carries the text.
 * PrepareControlHierarchy then applies the Bootstrap render element and CSS class and fills the
 * link. Subclasses supply the templates, text, URL, class and render element through the abstract
 * members.
 */
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Web.Internal;
using DevExpress.Web.Resources;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BSPCElementControl : BSPCControlBase {
		public BSPCElementControl(ASPxPopupControlBase popupControl)
			: base(popupControl) {
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
	}
	public abstract class BSPCHeaderFooterControl : BSPCElementControl {
		protected abstract ITemplate Template { get; }
		protected abstract string TemplateContainerID { get; }
		protected abstract ITemplate ContentTemplate { get; }
		protected abstract string ContentTemplateContainerID { get; }
		protected abstract string Text { get; }
		protected abstract string NavigateUrl { get; }
		protected abstract string RenderCssClass { get; }
		protected abstract BootstrapRenderElement RenderElement { get; }
		protected InternalHyperLink TextContainer { get; private set; }
		public BSPCHeaderFooterControl(ASPxPopupControlBase popupControl)
			: base(popupControl) {
		}
		/// <summary>
		/// Resetting TextContainer matters because PrepareControlHierarchy uses its null check to
		/// tell which branch was built; a stale link from a previous build would be prepared
		/// wrongly.
		/// </summary>
		protected override void ClearControlFields() {
			TextContainer = null;
		}
		protected override void CreateControlHierarchy() {
			if(Template != null) {
				PopupControlTemplateContainer container = PopupControl.CreateTemplateContainer(Window);
				Template.InstantiateIn(container);
				container.AddToHierarchy(this, TemplateContainerID);
			} else {
				// The hyperlink is created even when Text is empty; the content template, if any,
				// is nested inside it, so the link still frames the title.
				TextContainer = RenderUtils.CreateHyperLink(true);
				Controls.Add(TextContainer);
				if(ContentTemplate != null) {
					PopupControlTemplateContainer container = PopupControl.CreateTemplateContainer(Window);
					ContentTemplate.InstantiateIn(container);
					container.AddToHierarchy(TextContainer, ContentTemplateContainerID);
				}
			}
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			BootstrapRenderUtils.SetRenderElement(this, RenderElement);
			RenderUtils.AppendDefaultDXClassName(this, RenderCssClass);
			if(TextContainer != null) {
				BootstrapRenderUtils.SetRenderElement(TextContainer, BootstrapRenderElement.ModalTitle);
				// A content template suppresses the text; otherwise the text is HTML-encoded, and
				// "&nbsp;" is used when it is empty so the title keeps its height.
				string text = ContentTemplate != null ? string.Empty : !string.IsNullOrEmpty(Text) ? PopupControl.HtmlEncode(Text) : "&nbsp;";
				RenderUtils.PrepareHyperLink(TextContainer, text, NavigateUrl, PopupControl.GetTarget(Window));
			}
		}
	}
}
