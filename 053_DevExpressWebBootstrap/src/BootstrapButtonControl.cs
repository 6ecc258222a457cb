/*
 * Renders a Bootstrap button as an HTML button element. BootstrapButtonControl wraps a
 * BootstrapButton and passes itself to BootstrapInternalButtonControl as an
 * IBSInternalButtonOwner. Its explicit members read the button's text, state and CSS settings. The
 * internal control builds text, icon and badge children in CreateControlHierarchy.
 * PrepareControlHierarchy then sets classes and the type, name, value, disabled and aria-pressed
 * attributes, and depends on the child references set during creation.
 */
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapButtonControl : ASPxInternalWebControl, IBSInternalButtonOwner {
		public BootstrapButtonControl(BootstrapButton button) : base() {
			Button = button;
		}
		protected BootstrapButton Button { get; private set; }
		protected BootstrapInternalButtonControl ButtonInternalControl { get; set; }
		protected override void CreateControlHierarchy() {
			// Passes itself as owner, so every value the internal control reads comes from the
			// wrapped button.
			ButtonInternalControl = new BootstrapInternalButtonControl(this);
			this.Controls.Add(ButtonInternalControl);
		}
		protected override void PrepareControlHierarchy() {
			// The wrapped button's attributes are copied onto the inner button element before its
			// control class is appended.
			RenderUtils.AssignAttributes(Button, ButtonInternalControl);
			RenderUtils.AppendDefaultDXClassName(ButtonInternalControl, Button.CssClasses.GetControlCssClassForRender());
		}
		string IBSInternalButtonOwner.Text { get { return Button.GetText(); } }
		BootstrapRenderOption IBSInternalButtonOwner.RenderOption { get { return Button.SettingsBootstrap.RenderOption; } }
		BootstrapSizing IBSInternalButtonOwner.Sizing { get { return Button.SettingsBootstrap.Sizing; } }
		BootstrapBadgeProperties IBSInternalButtonOwner.Badge { get { return Button.Badge; } }
		bool IBSInternalButtonOwner.ClientVisible { get { return Button.IsClientVisible(); } }
		bool IBSInternalButtonOwner.SubmitBehavior { get { return Button.UseSubmitBehavior; } }
		string IBSInternalButtonOwner.Name { get { return Button.UniqueID; } }
		string IBSInternalButtonOwner.Value { get { return Button.GetValue(); } }
		bool IBSInternalButtonOwner.Enabled { get { return Button.IsEnabled(); } }
		bool IBSInternalButtonOwner.IsCheckable { get { return Button.IsCheckable(); } }
		bool IBSInternalButtonOwner.Checked { get { return Button.Checked; } }
		bool IBSInternalButtonOwner.AccessibilityCompliant { get { return Button.IsAccessibilityCompliantRender(); } }
		ImagePosition IBSInternalButtonOwner.ImagePosition { get { return Button.ImagePosition; } }
		/// <summary>
		/// The "Text" and "Icon" keys match the names registered in BootstrapButtonCssClasses.
		/// </summary>
		string IBSInternalButtonOwner.TextCssClass { get { return Button.CssClasses.GetCssClassForRender("Text"); } }
		string IBSInternalButtonOwner.IconCssClass { get { return Button.CssClasses.GetIconCssClassForRender("Icon"); } }
	}

	public class BootstrapInternalButtonControl : ASPxInternalWebControl {
		public BootstrapInternalButtonControl(IBSInternalButtonOwner owner) : base() {
			Owner = owner;
		}
		protected IBSInternalButtonOwner Owner { get; private set; }
		protected WebControl ButtonImageControl { get; private set; }
		protected WebControl ButtonTextControl { get; private set; }
		protected BootstrapBadgeControl ButtonBadgeControl { get; private set; }
		/// <summary>
		/// Text gets a span wrapper only when a text CSS class is set; otherwise the literal is
		/// added directly.
		/// </summary>
		protected bool NeedButtonTextControl {
			get { return !string.IsNullOrEmpty(Owner.TextCssClass); }
		}
		protected bool NeedButtonImageControl {
			get { return !string.IsNullOrEmpty(Owner.IconCssClass); }
		}
		/// <summary>
		/// A badge is rendered only when it exists and has text or an icon class.
		/// </summary>
		protected bool NeedButtonBadgeControl {
			get {
				return Owner.Badge != null && (!string.IsNullOrEmpty(Owner.Badge.Text) || !string.IsNullOrEmpty(Owner.Badge.IconCssClass));
			}
		}
		/// <summary>
		/// Text is added first. An icon at Left or Top is inserted at index 0 ahead of it; any
		/// other position appends the icon after the text. The badge is added last, so Right gives
		/// text, icon, badge.
		/// </summary>
		protected override void CreateControlHierarchy() {
			string text = Owner.Text;
			if(!string.IsNullOrEmpty(text)) {
				LiteralControl textControl = new LiteralControl(text);
				if(NeedButtonTextControl) {
					ButtonTextControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
					ButtonTextControl.Controls.Add(textControl);
					this.Controls.Add(ButtonTextControl);
				}
				else
					this.Controls.Add(textControl);
			}
			if(NeedButtonImageControl) {
				ButtonImageControl = BootstrapRenderUtils.CreateIconControl();
				RenderUtils.AppendDefaultDXClassName(ButtonImageControl, "image");
				bool insertAtTop = Owner.ImagePosition == ImagePosition.Left || Owner.ImagePosition == ImagePosition.Top;
				if(insertAtTop)
					this.Controls.AddAt(0, ButtonImageControl);
				else
					this.Controls.Add(ButtonImageControl);
			}
			if(NeedButtonBadgeControl) {
				ButtonBadgeControl = new BootstrapBadgeControl(Owner.Badge);
				this.Controls.Add(ButtonBadgeControl);
			}
		}
		protected override void PrepareControlHierarchy() {
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Button, Owner.RenderOption, Owner.Sizing);
			RenderUtils.AppendDefaultDXClassName(this, "dxbs-button");
			RenderUtils.SetVisibility(this, Owner.ClientVisible, true);
			// An explicit "button" type keeps a non-submit button from submitting its form, since
			// HTML buttons submit by default.
			RenderUtils.SetStringAttribute(this, "type", Owner.SubmitBehavior ? "submit" : "button");
			if(!string.IsNullOrEmpty(Owner.Name))
				RenderUtils.SetStringAttribute(this, "name", Owner.Name);
			string value = Owner.Value;
			if(!string.IsNullOrEmpty(value))
				RenderUtils.SetStringAttribute(this, "value", value);
			if(!Owner.Enabled)
				RenderUtils.SetStringAttribute(this, "disabled", "disabled");
			// Set only for checkable buttons in accessible rendering. Boolean.ToString gives
			// "True" or "False", lowered to "true" or "false".
			if(Owner.AccessibilityCompliant && Owner.IsCheckable)
				RenderUtils.SetStringAttribute(this, "aria-pressed", Owner.Checked.ToString().ToLower());
			if(ButtonTextControl != null)
				RenderUtils.AppendDefaultDXClassName(ButtonTextControl, Owner.TextCssClass);
			// The badge gets Bootstrap badge styling with the button's render option only in modes
			// above v3.
			if(ButtonBadgeControl != null && BootstrapRenderUtils.BootstrapMode > BootstrapMode.v3) {
				BootstrapRenderUtils.SetRenderElement(ButtonBadgeControl, BootstrapRenderElement.Badge, Owner.RenderOption, true);
			}
			if(ButtonImageControl != null)
				BootstrapRenderUtils.PrepareIconControl(ButtonImageControl, Owner.IconCssClass, Owner.AccessibilityCompliant, this.DesignMode);
			// A button with an icon and no text gets the "icon-only" class.
			if(string.IsNullOrEmpty(Owner.Text) && ButtonImageControl != null)
				RenderUtils.AppendDefaultDXClassName(this, "icon-only");
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			// The root element is a button, which is what makes the type, name, value and disabled
			// attributes meaningful.
			get { return HtmlTextWriterTag.Button; }
		}
	}
}
