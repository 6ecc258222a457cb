// Stand-in for the library's Bootstrap edit-button control base (an editor's side button: icon, text, template); compiled into 053.
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
    /// <summary>One button beside an editor's input, drawn as a button element with an icon and, where allowed, its text.</summary>
    public abstract class BootstrapEditButtonControlBase : ASPxInternalWebControl {
        readonly bool allowText;
        protected BootstrapEditButtonControlBase(EditButton button, BootstrapButtonEditCssClasses editorCssClasses, bool encodeHtml, ITemplate template, bool allowText) {
            Button = button;
            EditorCssClasses = editorCssClasses;
            EncodeHtml = encodeHtml;
            Template = template;
            this.allowText = allowText;
        }
        protected EditButton Button { get; set; }
        protected BootstrapButtonEditCssClasses EditorCssClasses { get; private set; }
        protected bool EncodeHtml { get; private set; }
        protected ITemplate Template { get; private set; }
        public bool IsDisabled { get; set; }
        protected WebControl TextControl { get; private set; }
        protected WebControl IconControl { get; private set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Button; } }

        protected abstract string ButtonCssClass { get; }
        protected abstract string DefaultIconCssClass { get; }
        protected abstract string IconCssClass { get; }
        protected virtual BootstrapRenderOption GetRenderOption() { return BootstrapRenderOption.None; }
        protected virtual bool HasTextControl() { return allowText && Template == null && !string.IsNullOrEmpty(Button.Text); }
        protected virtual bool HasIconControl() { return Template == null; }

        protected override void ClearControlFields() {
            TextControl = null;
            IconControl = null;
        }
        protected override void CreateControlHierarchy() {
            if(Template != null) {
                Template.InstantiateIn(this);
                return;
            }
            if(HasIconControl()) {
                IconControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
                Controls.Add(IconControl);
            }
            if(HasTextControl()) {
                TextControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
                TextControl.Controls.Add(new LiteralControl(EncodeHtml ? HttpUtility.HtmlEncode(Button.Text) : Button.Text));
                if(Button.ImagePosition == ImagePosition.Right || Button.ImagePosition == ImagePosition.Bottom) Controls.AddAt(0, TextControl);
                else Controls.Add(TextControl);
            }
        }
        /// <summary>The button's class, the icon's own class (or the default one), the disabled state and the visibility.</summary>
        protected override void PrepareControlHierarchy() {
            RenderUtils.AppendDefaultDXClassName(this, ButtonCssClass);
            if(IconControl != null)
                RenderUtils.AppendDefaultDXClassName(IconControl, string.IsNullOrEmpty(IconCssClass) ? DefaultIconCssClass : IconCssClass);
            Attributes["type"] = "button";
            if(IsDisabled) Attributes["disabled"] = "disabled";
            if(!Button.Width.IsEmpty) Width = Button.Width;
            RenderUtils.SetVisibility(this, Button.Visible && Button.ClientVisible, true);
        }
    }
}
