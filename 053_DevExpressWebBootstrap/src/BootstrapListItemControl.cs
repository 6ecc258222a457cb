/*
 * Builds the markup for one list item rendered as an li element. CreateControlHierarchy either
 * instantiates a whole-item template or assembles a link holding an optional icon, a text span or
 * text template, and an optional badge. The children it creates are kept in properties that
 * ClearControlFields resets. PrepareControlHierarchy then visits whichever of those children exist
 * and applies Bootstrap render elements, CSS classes, text, link navigation and the disabled or
 * active state. Subclasses supply all content through the abstract properties and can reroute
 * where pieces go through the virtual container properties.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	public abstract class BootstrapListItemControl : ASPxInternalWebControl {
		public BootstrapListItemControl() {
		}

		protected virtual bool IsDropDownMenuItem {
			get { return false; }
		}
		protected virtual bool IsAccessibilityPresentation {
			get { return true; }
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Li; }
		}
		protected InternalHyperLink LinkControl { get; private set; }
		protected WebControl TextContainer { get; private set; }
		protected LiteralControl TextControl { get; private set; }
		protected WebControl ImageControl { get; private set; }
		protected BootstrapBadgeControl BadgeControl { get; private set; } 
		protected abstract ITemplate Template { get; }
		protected abstract string TemplateContainerID { get; }
		protected abstract ITemplate TextTemplate { get; }
		protected abstract string TextTemplateContainerID { get; }
		protected abstract string Text { get; }
		protected abstract string IconCssClass { get; }
		protected abstract string TextCssClass { get; }
		protected abstract string ToolTip { get; }
		protected abstract bool Enabled { get; }
		protected abstract bool Selected { get; }
		protected abstract string Url { get; }
		protected abstract string Target { get; }
		protected abstract bool IsAccessible { get; }
		protected abstract BootstrapBadgeProperties Badge { get; }

		/// <summary>
		/// Drops references to previously built children so a rebuilt hierarchy is never prepared
		/// through stale controls.
		/// </summary>
		protected override void ClearControlFields() {
			LinkControl = null;
			TextContainer = null;
			TextControl = null;
			ImageControl = null;
			BadgeControl = null;
		}
		/// <summary>
		/// A whole-item template replaces the link, icon, text and badge entirely. Here
		/// CreateTemplateContainer returns null, so the template only shows when a subclass
		/// supplies a container.
		/// </summary>
		protected override void CreateControlHierarchy() {
			if(this.Template != null) {
				var templateContainer = CreateTemplateContainer();
				if(templateContainer != null) {
					this.Template.InstantiateIn(templateContainer);
					templateContainer.AddToHierarchy(TemplateParent, TemplateContainerID);
				}
			} else {
				if(HasLinkControl()) {
					CreateLinkControl();
				}
				CreateInnerContent();
				CreateBadgeControl();
			}
		}
		protected virtual WebControl TemplateParent {
			get { return this; }
		}
		/// <summary>
		/// By default the icon and text go inside the link, so they are part of the clickable area.
		/// The badge follows the same container unless BadgeContainer is overridden.
		/// </summary>
		protected virtual WebControl ContentContainer {
			get { return LinkControl; }
		}
		protected virtual WebControl BadgeContainer {
			get { return ContentContainer;  }
		}
		/// <summary>
		/// Under Bootstrap 3 the disabled and active states go on the li itself. For later modes
		/// they go on the link.
		/// </summary>
		protected virtual WebControl StateOwner {
			get {
				if(BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3) {
					return this;
				} else {
					return LinkControl;
				}
			}
		}

		protected void CreateLinkControl() {
			LinkControl = RenderUtils.CreateHyperLink(true, true);
			Controls.Add(LinkControl);
		}
		/// <summary>
		/// The icon is added first so it renders before the text. A text template takes precedence
		/// over plain text and, like the item template, needs a container from
		/// CreateTemplateContainer.
		/// </summary>
		protected void CreateInnerContent() {
			if(HasImageControl()) {
				this.ImageControl = BootstrapRenderUtils.CreateIconControl();
				ContentContainer.Controls.Add(this.ImageControl);
				RenderUtils.AppendDefaultDXClassName(ImageControl, "image");
			}
			if(TextTemplate != null) {
				var templateContainer = CreateTemplateContainer();
				if(templateContainer != null) {
					this.TextTemplate.InstantiateIn(templateContainer);
					templateContainer.AddToHierarchy(ContentContainer, TextTemplateContainerID);
				}
			} else if(HasTextControl()) {
				TextContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
				ContentContainer.Controls.Add(TextContainer);
				TextControl = RenderUtils.CreateLiteralControl();
				TextContainer.Controls.Add(TextControl);
			}
		}
		protected void CreateBadgeControl() {
			if(HasBadgeControl()) {
				BadgeControl = new BootstrapBadgeControl(Badge);
				BadgeContainer.Controls.Add(BadgeControl);
			}
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			PrepareItemControl();
			if(LinkControl != null)
				PrepareLinkControl();
			if(TextContainer != null)
				PrepareTextContainer();
			if(ImageControl != null)
				PrepareImageControl();
			// Empty text becomes the RenderUtils.ProtectedSpaceChar placeholder so the span is not
			// empty. Other text goes through ProtectTextWhitespaces.
			if(TextControl != null)
				TextControl.Text = string.IsNullOrEmpty(Text) ? RenderUtils.ProtectedSpaceChar : RenderUtils.ProtectTextWhitespaces(Text);
			if(BadgeControl != null && BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3)
				BootstrapRenderUtils.SetRenderElement(BadgeControl, BootstrapRenderElement.Badge);
			if(IsAccessible && IsAccessibilityPresentation) {
				RenderUtils.SetStringAttribute(this, RenderUtils.RoleAttributeName, RenderUtils.RoleAttributePresentation);
			}
			PrepareStateOwner();
		}
		protected virtual void PrepareTextContainer() {
			RenderUtils.AppendDefaultDXClassName(TextContainer, TextCssClass);
		}
		protected virtual TemplateContainerBase CreateTemplateContainer() {
			return null;
		}
		protected virtual void PrepareItemControl() {
			if(!IsDropDownMenuItem) {
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.NavItem);
			}
		}
		/// <summary>
		/// Disabled wins over active: a selected item that is disabled gets only the disabled
		/// state.
		/// </summary>
		protected virtual void PrepareStateOwner() {
			if(StateOwner != null) {
				if(!Enabled) {
					BootstrapRenderUtils.SetRenderState(StateOwner, BootstrapRenderState.Disabled);
				} else if(Selected) {
					BootstrapRenderUtils.SetRenderState(StateOwner, BootstrapRenderState.Active);
				}
			}
		}
		protected virtual void PrepareLinkControl() {
			BootstrapRenderUtils.SetRenderElement(LinkControl, GetLinkControlRenderElements());
			LinkControl.ToolTip = ToolTip;
			// Only an enabled, unselected link receives Url and Target. An active or disabled link
			// keeps its render element and tooltip but gets no navigation.
			if(Enabled && !Selected) {
				RenderUtils.PrepareHyperLink(LinkControl, string.Empty, Url, Target, ToolTip, true);
			}
		}
		protected virtual BootstrapRenderElement[] GetLinkControlRenderElements() {
			return new[] { IsDropDownMenuItem ? BootstrapRenderElement.DropDownItem : BootstrapRenderElement.Link };
		}
		protected virtual void PrepareImageControl() {
			BootstrapRenderUtils.PrepareIconControl(ImageControl, IconCssClass, IsAccessible, DesignMode);
		}
		/// <summary>
		/// Text is rendered when there is any, and also when there is no icon. Example: empty Text
		/// and empty IconCssClass make HasImageControl false, so this returns true and a
		/// placeholder span appears. Empty Text with an icon class returns false.
		/// </summary>
		protected virtual bool HasTextControl() {
			return !string.IsNullOrEmpty(Text) || !HasImageControl();
		}
		protected virtual bool HasImageControl() {
			return !string.IsNullOrEmpty(IconCssClass);
		}
		/// <summary>
		/// A badge is created only when it has text or an icon class, so an empty badge object
		/// renders nothing.
		/// </summary>
		protected virtual bool HasBadgeControl() {
			return Badge != null && (!string.IsNullOrEmpty(Badge.Text) || !string.IsNullOrEmpty(Badge.IconCssClass));
		}
		protected virtual bool HasLinkControl() {
			return true;
		}
	}
}
