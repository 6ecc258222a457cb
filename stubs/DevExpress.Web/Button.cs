// Stand-in for the web-controls library's button: its text, value, image, states (hover, pressed, checked, disabled), submit and
// postback behaviour; it renders as an input (or a link) with its text.
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;

namespace DevExpress.Web {
    public enum ButtonRenderMode { Button, Link, Outline, Secondary, Danger }
    /// <summary>The button's image, with a picture for the checked state.</summary>
    public class CheckedButtonImageProperties : ButtonImageProperties { }
    public partial class ASPxButton : ASPxWebControl {
        readonly AppearanceSelectedStyle hoverStyle = new AppearanceSelectedStyle(), pressedStyle = new AppearanceSelectedStyle(), checkedStyle = new AppearanceSelectedStyle();
        readonly DisabledStyle disabledStyle = new DisabledStyle();
        readonly Paddings paddings = new Paddings(), focusRectPaddings = new Paddings();
        readonly CheckedButtonImageProperties image = new CheckedButtonImageProperties();
        public ASPxButton() { }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public string Value { get { return GetStringProperty("Value", string.Empty); } set { SetStringProperty("Value", string.Empty, value); } }
        public string GroupName { get { return GetStringProperty("GroupName", string.Empty); } set { SetStringProperty("GroupName", string.Empty, value); } }
        public bool Checked { get { return GetBoolProperty("Checked", false); } set { SetBoolProperty("Checked", false, value); } }
        public bool AutoPostBack { get { return GetBoolProperty("AutoPostBack", true); } set { SetBoolProperty("AutoPostBack", true, value); } }
        protected virtual bool AutoPostBackInternal { get { return AutoPostBack; } set { AutoPostBack = value; } }
        public bool EnableClientSideAPI { get { return GetBoolProperty("EnableClientSideAPI", false); } set { SetBoolProperty("EnableClientSideAPI", false, value); } }
        public virtual bool UseSubmitBehavior { get { return GetBoolProperty("UseSubmitBehavior", true); } set { SetBoolProperty("UseSubmitBehavior", true, value); } }
        public virtual bool CausesValidation { get { return GetBoolProperty("CausesValidation", true); } set { SetBoolProperty("CausesValidation", true, value); } }
        public string ClientInstanceName { get { return ClientInstanceNameInternal; } set { ClientInstanceNameInternal = value; } }
        public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
        public ASPxWebControl ParentSkinOwner { get; set; }
        public bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
        public DefaultBoolean RightToLeft { get { return GetDefaultBoolean("RightToLeft"); } set { SetObjectProperty("RightToLeft", DefaultBoolean.Default, value); } }
        public DefaultBoolean Wrap { get { return GetDefaultBoolean("Wrap"); } set { SetObjectProperty("Wrap", DefaultBoolean.Default, value); } }
        DefaultBoolean GetDefaultBoolean(string key) { return (DefaultBoolean)GetObjectProperty(key, DefaultBoolean.Default); }
        public virtual AppearanceSelectedStyle HoverStyle { get { return hoverStyle; } }
        public virtual AppearanceSelectedStyle PressedStyle { get { return pressedStyle; } }
        public virtual AppearanceSelectedStyle CheckedStyle { get { return checkedStyle; } }
        public virtual DisabledStyle DisabledStyle { get { return disabledStyle; } }
        public virtual BorderWrapper FocusRectBorder { get { return new BorderWrapper(ControlStyle); } }
        public virtual Paddings FocusRectPaddings { get { return focusRectPaddings; } }
        public Paddings Paddings { get { return paddings; } }
        public CheckedButtonImageProperties Image { get { return image; } }
        public string ImageUrl { get { return Image.Url; } set { Image.Url = value; } }
        public ImagePosition ImagePosition { get { return (ImagePosition)GetObjectProperty("ImagePosition", ImagePosition.Left); } set { SetObjectProperty("ImagePosition", ImagePosition.Left, value); } }
        public Unit ImageSpacing { get { return (Unit)GetObjectProperty("ImageSpacing", Unit.Empty); } set { SetObjectProperty("ImageSpacing", Unit.Empty, value); } }
        public HorizontalAlign HorizontalAlign { get { return (HorizontalAlign)GetObjectProperty("HorizontalAlign", HorizontalAlign.NotSet); } set { SetObjectProperty("HorizontalAlign", HorizontalAlign.NotSet, value); } }
        public VerticalAlign VerticalAlign { get { return (VerticalAlign)GetObjectProperty("VerticalAlign", VerticalAlign.NotSet); } set { SetObjectProperty("VerticalAlign", VerticalAlign.NotSet, value); } }
        public ButtonRenderMode RenderMode { get { return (ButtonRenderMode)GetObjectProperty("RenderMode", ButtonRenderMode.Button); } set { SetObjectProperty("RenderMode", ButtonRenderMode.Button, value); } }
        public bool Native { get { return GetBoolProperty("Native", false); } set { SetBoolProperty("Native", false, value); } }
        public string SpriteCssFilePath { get { return GetStringProperty("SpriteCssFilePath", string.Empty); } set { SetStringProperty("SpriteCssFilePath", string.Empty, value); } }
        public string SpriteImageUrl { get { return GetStringProperty("SpriteImageUrl", string.Empty); } set { SetStringProperty("SpriteImageUrl", string.Empty, value); } }
        public ImagesBase ParentImages { get; set; }
        public StylesBase ParentStyles { get; set; }
        protected internal virtual bool IsLink() { return RenderMode == ButtonRenderMode.Link; }
        /// <summary>A button with a group name is checkable (it stays pressed).</summary>
        public bool IsCheckable() { return !string.IsNullOrEmpty(GroupName); }
        public bool IsClientVisible() { return ClientVisible; }
        public bool IsEnabled() { return Enabled && IsEnabledInHierarchy(); }
        bool IsEnabledInHierarchy() { for(Control c = Parent; c != null; c = c.Parent) { WebControl w = c as WebControl; if(w != null && !w.Enabled) return false; } return true; }
        public bool IsAccessibilityCompliantRender() { return AccessibilityCompliant; }
        public string GetText() { return EncodeHtml ? System.Web.HttpUtility.HtmlEncode(Text) : Text; }
        public string GetValue() { return Value; }
        protected bool IsScriptEnabled() { return HasFunctionalityScripts() || ClientVisible; }
        protected override HtmlTextWriterTag TagKey { get { return IsLink() ? HtmlTextWriterTag.A : HtmlTextWriterTag.Input; } }
        protected override void CreateChildControls() { base.CreateChildControls(); }
        protected override void Render(HtmlTextWriter writer) {
            EnsureChildControls();
            PrepareControlHierarchy();
            base.Render(writer);
        }
        /// <summary>Without children of its own the button is a plain input (or link) showing its text.</summary>
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            base.AddAttributesToRender(writer);
            if(Controls.Count > 0) return;
            // Native, and every RenderMode other than Link, are ignored here: this stub always
            // writes a bare input, or an a tag in link mode. Unless Native is set, the library's
            // button renders its own styled markup around the text instead.
            if(!IsLink()) {
                writer.AddAttribute(HtmlTextWriterAttribute.Type, UseSubmitBehavior ? "submit" : "button");
                writer.AddAttribute(HtmlTextWriterAttribute.Value, Text);
                writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID);
            }
        }
        protected override void RenderContents(HtmlTextWriter writer) {
            if(IsLink() && Controls.Count == 0) writer.WriteEncodedText(Text);
            else base.RenderContents(writer);
        }
    }
}
