// Stand-in for the web-controls library's binary image and hyperlink editors, the editor settings they share (caption, styles, client events) and the binary image's editing and upload settings, written from fragment 053's callers.
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>The style of an editor's own element.</summary>
    public class EditStyleBase : AppearanceStyle { }
    public class BinaryImageButtonPanelStyle : AppearanceStyle { }
    public class BinaryImageDeleteButtonImageProperties : ButtonImageProperties { }
    public class BinaryImageOpenDialogButtonImageProperties : ButtonImageProperties { }

    /// <summary>The client-side events every editor has.</summary>
    public class EditClientSideEventsBase : ClientSideEventsBase {
        public EditClientSideEventsBase() { }
        public EditClientSideEventsBase(IPropertiesOwner owner) : base(owner) { }
        public string Init { get { return GetEventHandler("Init"); } set { SetEventHandler("Init", value); } }
        public string ValueChanged { get { return GetEventHandler("ValueChanged"); } set { SetEventHandler("ValueChanged", value); } }
        public string GotFocus { get { return GetEventHandler("GotFocus"); } set { SetEventHandler("GotFocus", value); } }
        public string LostFocus { get { return GetEventHandler("LostFocus"); } set { SetEventHandler("LostFocus", value); } }
    }
    /// <summary>The client-side events of a binary image editor.</summary>
    public class BinaryImageClientSideEvents : EditClientSideEventsBase {
        public BinaryImageClientSideEvents() { }
        public BinaryImageClientSideEvents(IPropertiesOwner owner) : base(owner) { }
    }

    /// <summary>An editor's caption: its text beside the editor.</summary>
    public partial class CaptionSettingsBase : PropertiesBase {
        public CaptionSettingsBase(IPropertiesOwner owner) : base(owner) { }
    }
    public class EditorCaptionSettings : CaptionSettingsBase {
        public EditorCaptionSettings(IPropertiesOwner owner) : base(owner) { }
    }

    /// <summary>How a binary image editor checks its value (the editor's validation, with the binary image's own defaults).</summary>
    public class BinaryImageValidationSettings : ValidationSettings {
        public BinaryImageValidationSettings() { }
    }

    /// <summary>An editor's settings own their nested settings (caption, client events): a change in one is a change of the editor's settings.</summary>
    public partial class EditPropertiesBase : IPropertiesOwner {
        void IPropertiesOwner.Changed(PropertiesBase properties) { Changed(); }
        EditClientSideEventsBase clientSideEvents;
        CaptionSettingsBase captionSettings;
        ValidationSettings validationSettings;
        readonly EditStyleBase style = new EditStyleBase();
        readonly EditorCaptionCellStyle captionCellStyle = new EditorCaptionCellStyle();
        readonly EditorCaptionStyle captionStyle = new EditorCaptionStyle();
        readonly EditorRootStyle rootStyle = new EditorRootStyle();
        readonly EditorDecorationStyle invalidStyle = new EditorDecorationStyle();
        public virtual string CssFilePath { get { return GetStringProperty("CssFilePath", string.Empty); } set { SetStringProperty("CssFilePath", string.Empty, value); } }
        public virtual string CssPostfix { get { return GetStringProperty("CssPostfix", string.Empty); } set { SetStringProperty("CssPostfix", string.Empty, value); } }
        public string Caption { get { return GetStringProperty("Caption", string.Empty); } set { SetStringProperty("Caption", string.Empty, value); } }
        public EditStyleBase Style { get { return style; } }
        public EditorCaptionCellStyle CaptionCellStyle { get { return captionCellStyle; } }
        public EditorCaptionStyle CaptionStyle { get { return captionStyle; } }
        public EditorRootStyle RootStyle { get { return rootStyle; } }
        public EditorDecorationStyle InvalidStyle { get { return invalidStyle; } }
        protected virtual EditClientSideEventsBase CreateClientSideEvents() { return new EditClientSideEventsBase(this); }
        protected virtual CaptionSettingsBase CreateCaptionSettings() { return new EditorCaptionSettings(this); }
        protected virtual ValidationSettings CreateValidationSettings() { return new ValidationSettings(); }
        /// <summary>The editor's client-side events, made by the derived class.</summary>
        public EditClientSideEventsBase ClientSideEvents { get { return clientSideEvents ?? (clientSideEvents = CreateClientSideEvents()); } }
        protected internal CaptionSettingsBase CaptionSettingsInternal { get { return captionSettings ?? (captionSettings = CreateCaptionSettings()); } }
        public EditorCaptionSettings CaptionSettings { get { return CaptionSettingsInternal as EditorCaptionSettings; } }
        public ValidationSettings ValidationSettings { get { return validationSettings ?? (validationSettings = CreateValidationSettings()); } }
    }

    /// <summary>What the binary image editor does with files: whether editing is on, and its upload settings.</summary>
    public class BinaryImageEditingSettings : PropertiesBase {
        BinaryImageUploadSettings uploadSettings;
        public BinaryImageEditingSettings() { }
        public BinaryImageEditingSettings(IPropertiesOwner owner) : base(owner) { }
        protected virtual bool GetDefaultEnabled() { return false; }
        public virtual bool Enabled { get { return GetBoolProperty("Enabled", GetDefaultEnabled()); } set { SetBoolProperty("Enabled", GetDefaultEnabled(), value); } }
        protected virtual BinaryImageUploadSettings CreateUploadSettings() { return new BinaryImageUploadSettings(Owner); }
        public BinaryImageUploadSettings UploadSettings { get { return uploadSettings ?? (uploadSettings = CreateUploadSettings()); } }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            BinaryImageEditingSettings src = source as BinaryImageEditingSettings;
            if(src != null) UploadSettings.Assign(src.UploadSettings);
        }
    }
    /// <summary>How the binary image editor uploads a new image: the checks on the file.</summary>
    public class BinaryImageUploadSettings : PropertiesBase {
        BinaryImageUploadValidationSettings uploadValidationSettings;
        public BinaryImageUploadSettings(IPropertiesOwner owner) : base(owner) { }
        protected virtual BinaryImageUploadValidationSettings CreateUploadValidationSettings() { return new BinaryImageUploadValidationSettings(Owner); }
        public BinaryImageUploadValidationSettings UploadValidationSettings { get { return uploadValidationSettings ?? (uploadValidationSettings = CreateUploadValidationSettings()); } }
    }
    /// <summary>The checks on an image file the binary image editor uploads.</summary>
    public class BinaryImageUploadValidationSettings : UploadControlValidationSettings {
        public BinaryImageUploadValidationSettings(ASPxUploadControl uploadControl) : base(uploadControl) { }
        protected internal BinaryImageUploadValidationSettings(IPropertiesOwner owner) : base(owner) { }
    }

    public partial class BinaryImageEditProperties {
        BinaryImageEditingSettings editingSettings;
        readonly BinaryImageButtonPanelStyle buttonPanelStyle = new BinaryImageButtonPanelStyle();
        readonly ButtonStyle buttonStyle = new ButtonStyle();
        readonly AppearanceStyle dropZoneStyle = new AppearanceStyle(), emptyValueTextStyle = new AppearanceStyle();
        readonly ProgressBarIndicatorStyle progressBarIndicatorStyle = new ProgressBarIndicatorStyle();
        readonly ProgressBarStyle progressBarStyle = new ProgressBarStyle();
        readonly BinaryImageDeleteButtonImageProperties deleteButtonImage = new BinaryImageDeleteButtonImageProperties();
        readonly BinaryImageOpenDialogButtonImageProperties openDialogButtonImage = new BinaryImageOpenDialogButtonImageProperties();
        readonly ImageProperties emptyImage = new ImageProperties();
        protected virtual BinaryImageEditingSettings CreateEditingSettings() { return new BinaryImageEditingSettings(this); }
        protected override EditClientSideEventsBase CreateClientSideEvents() { return new BinaryImageClientSideEvents(this); }
        protected override ValidationSettings CreateValidationSettings() { return new BinaryImageValidationSettings(); }
        public BinaryImageEditingSettings EditingSettings { get { return editingSettings ?? (editingSettings = CreateEditingSettings()); } }
        public BinaryImageButtonPanelStyle ButtonPanelStyle { get { return buttonPanelStyle; } }
        public ButtonStyle ButtonStyle { get { return buttonStyle; } }
        public AppearanceStyle DropZoneStyle { get { return dropZoneStyle; } }
        public AppearanceStyle EmptyValueTextStyle { get { return emptyValueTextStyle; } }
        public ProgressBarIndicatorStyle ProgressBarIndicatorStyle { get { return progressBarIndicatorStyle; } }
        public ProgressBarStyle ProgressBarStyle { get { return progressBarStyle; } }
        public BinaryImageDeleteButtonImageProperties DeleteButtonImage { get { return deleteButtonImage; } }
        public BinaryImageOpenDialogButtonImageProperties OpenDialogButtonImage { get { return openDialogButtonImage; } }
        public ImageProperties EmptyImage { get { return emptyImage; } }
        public new BinaryImageValidationSettings ValidationSettings { get { return (BinaryImageValidationSettings)base.ValidationSettings; } }
        public new BinaryImageClientSideEvents ClientSideEvents { get { return (BinaryImageClientSideEvents)base.ClientSideEvents; } }
    }

    /// <summary>An editor that shows an image held as bytes (its value), with buttons to upload a new one or clear it.</summary>
    public class ASPxBinaryImage : ASPxEdit {
        SettingsLoadingPanel settingsLoadingPanel;
        DisabledStyle disabledStyle;
        public ASPxBinaryImage() { }
        protected override EditPropertiesBase CreateProperties() { return new BinaryImageEditProperties(this); }
        BinaryImageEditProperties BinaryImageProperties { get { return (BinaryImageEditProperties)Properties; } }
        public virtual DisabledStyle DisabledStyle { get { return disabledStyle ?? (disabledStyle = new DisabledStyle()); } }
        public EditorCaptionCellStyle CaptionCellStyle { get { return Properties.CaptionCellStyle; } }
        public EditorCaptionStyle CaptionStyle { get { return Properties.CaptionStyle; } }
        public EditorRootStyle RootStyle { get { return Properties.RootStyle; } }
        public EditorDecorationStyle InvalidStyle { get { return Properties.InvalidStyle; } }
        public BinaryImageButtonPanelStyle ButtonPanelStyle { get { return BinaryImageProperties.ButtonPanelStyle; } }
        public ButtonStyle ButtonStyle { get { return BinaryImageProperties.ButtonStyle; } }
        public AppearanceStyle DropZoneStyle { get { return BinaryImageProperties.DropZoneStyle; } }
        public AppearanceStyle EmptyValueTextStyle { get { return BinaryImageProperties.EmptyValueTextStyle; } }
        public ProgressBarIndicatorStyle ProgressBarIndicatorStyle { get { return BinaryImageProperties.ProgressBarIndicatorStyle; } }
        public ProgressBarStyle ProgressBarStyle { get { return BinaryImageProperties.ProgressBarStyle; } }
        public BinaryImageDeleteButtonImageProperties DeleteButtonImage { get { return BinaryImageProperties.DeleteButtonImage; } }
        public BinaryImageOpenDialogButtonImageProperties OpenDialogButtonImage { get { return BinaryImageProperties.OpenDialogButtonImage; } }
        public ImageProperties EmptyImage { get { return BinaryImageProperties.EmptyImage; } }
        public string Caption { get { return Properties.Caption; } set { Properties.Caption = value; } }
        public EditorCaptionSettings CaptionSettings { get { return Properties.CaptionSettings; } }
        public new BinaryImageValidationSettings ValidationSettings { get { return BinaryImageProperties.ValidationSettings; } }
        public new BinaryImageClientSideEvents ClientSideEvents { get { return BinaryImageProperties.ClientSideEvents; } }
        public string ImageFolder { get { return GetStringProperty("ImageFolder", string.Empty); } set { SetStringProperty("ImageFolder", string.Empty, value); } }
        public string SpriteCssFilePath { get { return GetStringProperty("SpriteCssFilePath", string.Empty); } set { SetStringProperty("SpriteCssFilePath", string.Empty, value); } }
        public string SpriteImageUrl { get { return GetStringProperty("SpriteImageUrl", string.Empty); } set { SetStringProperty("SpriteImageUrl", string.Empty, value); } }
        public bool ShowLoadingImage { get { return GetBoolProperty("ShowLoadingImage", false); } set { SetBoolProperty("ShowLoadingImage", false, value); } }
        public ImagesBase ParentImages { get; set; }
        public StylesBase ParentStyles { get; set; }
        public SettingsLoadingPanel SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new SettingsLoadingPanel(this)); } }
        /// <summary>The image's bytes (the editor's value), or null.</summary>
        public byte[] ContentBytes { get { return Value as byte[]; } set { Value = value; } }
        protected virtual bool HasLoadingPanel() { return ShowLoadingImage; }
        protected virtual bool HasLoadingDiv() { return HasLoadingPanel(); }
        /// <summary>Sets the style the control renders with (the derived class adds its classes).</summary>
        protected virtual void PrepareControlStyleCore(AppearanceStyleBase style) { }
        public virtual void RegisterEditorIncludeScripts() { }
        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            RegisterEditorIncludeScripts();
        }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        /// <summary>
        /// Only the id and a class attribute are written here, and WebControl's own attribute
        /// writing is not called. In this stub, Style, Width, Height, ToolTip and other attributes
        /// set on the control are therefore not rendered, unlike the library's editor, which
        /// renders its sizes and styles.
        /// </summary>
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            AppearanceStyle style = new AppearanceStyle();
            PrepareControlStyleCore(style);
            if(!string.IsNullOrEmpty(style.CssClass)) CssClass = string.IsNullOrEmpty(CssClass) ? style.CssClass : CssClass + " " + style.CssClass;
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID);
            if(!string.IsNullOrEmpty(CssClass)) writer.AddAttribute(HtmlTextWriterAttribute.Class, CssClass);
        }
        protected override void Render(HtmlTextWriter writer) {
            EnsureChildControls();
            PrepareControlHierarchy();
            base.Render(writer);
        }
    }

    /// <summary>An editor that shows its value as a link (its text, and the url made from NavigateUrlFormatString).</summary>
    public class ASPxHyperLink : ASPxEdit {
        public ASPxHyperLink() { }
        protected override EditPropertiesBase CreateProperties() { return new HyperLinkProperties(this); }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public string NavigateUrl { get { return GetStringProperty("NavigateUrl", string.Empty); } set { SetStringProperty("NavigateUrl", string.Empty, value); } }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.A; } }
        /// <summary>
        /// Only id and href are written, and WebControl's own attribute writing is not called. In
        /// this stub, CssClass, Style, ToolTip and sizes set on the link are therefore not
        /// rendered, unlike the library's hyperlink editor, which renders them.
        /// </summary>
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID);
            string url = NavigateUrl;
            HyperLinkProperties properties = Properties as HyperLinkProperties;
            if(string.IsNullOrEmpty(url) && Value != null && properties != null) url = string.Format(properties.NavigateUrlFormatString, Value);
            if(!string.IsNullOrEmpty(url)) writer.AddAttribute(HtmlTextWriterAttribute.Href, url);
        }
        protected override void RenderContents(HtmlTextWriter writer) { writer.WriteEncodedText(string.IsNullOrEmpty(Text) ? Convert.ToString(Value) : Text); }
    }
}
