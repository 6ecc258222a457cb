// Stand-in for the web-controls library's upload control (file inputs, buttons, progress, validation settings and styles) that fragment 053's Bootstrap upload control derives from (written from 053's callers).
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>
    /// Imitates the upload control's settings: the control builds each of its five button objects
    /// and three settings objects on first read and keeps it, passing itself as owner, and all but
    /// the add button and progress-bar settings come from overridable Create methods that a derived
    /// control can replace. Each scalar setting sits in the base class's named property store and
    /// reads back its default until set, and the style getters return new style objects copied from
    /// the control's own. Unlike the library's control, this stub neither receives nor saves
    /// uploaded files and raises no upload events; it only holds settings, element IDs and styles
    /// for a derived control to render.
    /// </summary>
    public enum AddUploadButtonsHorizontalPosition { Left, Center, Right, InputRightSide }
    public enum CancelButtonHorizontalPosition { Left, Center, Right }
    public enum ProgressBarDisplayMode { Percentage, Position, Custom }

    public class UploadControlNullTextStyle : AppearanceStyle { }
    public class UploadControlTextBoxStyle : AppearanceStyle { }
    public class UploadControlBrowseButtonStyle : AppearanceStyle { }
    public class UploadControlButtonStyle : AppearanceStyle { }
    public class UploadControlDropZoneStyle : AppearanceStyle { }
    public class UploadControlFileListStyle : AppearanceStyle { }
    public class UploadControlFileListItemStyle : AppearanceStyle { }
    public class ProgressStyle : AppearanceStyle { }
    public class ProgressBarStyle : AppearanceStyle { }
    public class ProgressBarIndicatorStyle : AppearanceStyle { }

    /// <summary>A button of the upload control: its text, image and the suffix of its element's ID.</summary>
    public abstract class UploadControlButtonPropertiesBase : PropertiesBase {
        ImagePropertiesEx image;
        protected UploadControlButtonPropertiesBase() { }
        protected UploadControlButtonPropertiesBase(IPropertiesOwner owner) : base(owner) { }
        protected abstract string DefaultText { get; }
        protected abstract string IDSuffix { get; }
        protected virtual ImagePropertiesEx CreateImage() { return new ImagePropertiesEx(); }
        protected ImagePropertiesEx ImageInternal { get { return image ?? (image = CreateImage()); } }
        public string Text { get { return GetStringProperty("Text", DefaultText); } set { SetStringProperty("Text", DefaultText, value); } }
        public virtual ImagePosition ImagePosition { get { return GetEnumProperty("ImagePosition", ImagePosition.Left); } set { SetEnumProperty("ImagePosition", ImagePosition.Left, value); } }
        /// <summary>The suffix that the button's element ID carries within the upload control.</summary>
        public string GetButtonIDSuffix() { return IDSuffix; }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            UploadControlButtonPropertiesBase button = source as UploadControlButtonPropertiesBase;
            if(button != null) ImageInternal.Assign(button.ImageInternal);
        }
    }
    public class BrowseButtonProperties : UploadControlButtonPropertiesBase {
        public BrowseButtonProperties() { }
        public BrowseButtonProperties(IPropertiesOwner owner) : base(owner) { }
        protected override string DefaultText { get { return "Browse..."; } }
        protected override string IDSuffix { get { return "Browse"; } }
        protected override ImagePropertiesEx CreateImage() { return new ButtonImageProperties(); }
        public virtual ButtonImageProperties Image { get { return (ButtonImageProperties)ImageInternal; } }
    }
    public class RemoveButtonProperties : UploadControlButtonPropertiesBase {
        public RemoveButtonProperties(IPropertiesOwner owner) : base(owner) { }
        protected override string DefaultText { get { return "Remove"; } }
        protected override string IDSuffix { get { return "Remove"; } }
        public virtual ImagePropertiesEx Image { get { return ImageInternal; } }
    }
    public class CancelButtonProperties : UploadControlButtonPropertiesBase {
        public CancelButtonProperties(IPropertiesOwner owner) : base(owner) { }
        protected override string DefaultText { get { return "Cancel"; } }
        protected override string IDSuffix { get { return "CBtn"; } }
        public virtual ImagePropertiesEx Image { get { return ImageInternal; } }
    }
    public class UploadButtonProperties : UploadControlButtonPropertiesBase {
        public UploadButtonProperties(IPropertiesOwner owner) : base(owner) { }
        protected override string DefaultText { get { return "Upload"; } }
        protected override string IDSuffix { get { return "Upload"; } }
        public virtual ImagePropertiesEx Image { get { return ImageInternal; } }
    }
    public class AddButtonProperties : UploadControlButtonPropertiesBase {
        public AddButtonProperties(IPropertiesOwner owner) : base(owner) { }
        protected override string DefaultText { get { return "Add"; } }
        protected override string IDSuffix { get { return "Add"; } }
        public virtual ImagePropertiesEx Image { get { return ImageInternal; } }
    }

    /// <summary>How the upload control sends files in advanced mode: several at once, the packet size, the temporary folder.</summary>
    public class UploadAdvancedModeSettings : PropertiesBase {
        public UploadAdvancedModeSettings(IPropertiesOwner owner) : base(owner) { }
        public bool EnableMultiSelect { get { return GetBoolProperty("EnableMultiSelect", false); } set { SetBoolProperty("EnableMultiSelect", false, value); } }
        public bool EnableFileList { get { return GetBoolProperty("EnableFileList", false); } set { SetBoolProperty("EnableFileList", false, value); } }
        public bool EnableDragAndDrop { get { return GetBoolProperty("EnableDragAndDrop", false); } set { SetBoolProperty("EnableDragAndDrop", false, value); } }
        public long PacketSize { get { return GetObjectProperty<long>("PacketSize", 200000L); } set { SetObjectProperty("PacketSize", 200000L, value); } }
        public string TemporaryFolder { get { return GetStringProperty("TemporaryFolder", "~/App_Data/UploadTemp/"); } set { SetStringProperty("TemporaryFolder", "~/App_Data/UploadTemp/", value); } }
    }

    /// <summary>What the upload control accepts: the largest file, the allowed extensions, and the style of its error text.</summary>
    public class UploadControlValidationSettings : PropertiesBase {
        readonly AppearanceStyleBase errorStyle = new AppearanceStyleBase();
        public UploadControlValidationSettings() { }
        public UploadControlValidationSettings(ASPxUploadControl uploadControl) : base(uploadControl) { }
        protected internal UploadControlValidationSettings(IPropertiesOwner owner) : base(owner) { }
        public long MaxFileSize { get { return GetObjectProperty<long>("MaxFileSize", 0L); } set { SetObjectProperty("MaxFileSize", 0L, value); } }
        public string[] AllowedFileExtensions { get { return GetObjectProperty<string[]>("AllowedFileExtensions", new string[0]); } set { SetObjectProperty("AllowedFileExtensions", null, value); } }
        public AppearanceStyleBase ErrorStyle { get { return errorStyle; } }
        /// <summary>Whether a file of this name and size passes the size limit and the extension list.</summary>
        public bool IsValidFile(string fileName, long size) {
            if(MaxFileSize > 0 && size > MaxFileSize) return false;
            string[] extensions = AllowedFileExtensions;
            if(extensions == null || extensions.Length == 0) return true;
            string extension = System.IO.Path.GetExtension(fileName ?? string.Empty);
            return Array.Exists(extensions, e => string.Equals(e, extension, StringComparison.OrdinalIgnoreCase));
        }
    }

    /// <summary>How the upload progress bar shows the progress.</summary>
    public class UploadProgressBarSettings : PropertiesBase {
        public UploadProgressBarSettings(IPropertiesOwner owner) : base(owner) { }
        public string DisplayFormatString { get { return GetStringProperty("DisplayFormatString", string.Empty); } set { SetStringProperty("DisplayFormatString", string.Empty, value); } }
        public ProgressBarDisplayMode DisplayMode { get { return GetEnumProperty("DisplayMode", ProgressBarDisplayMode.Percentage); } set { SetEnumProperty("DisplayMode", ProgressBarDisplayMode.Percentage, value); } }
        public bool ShowPosition { get { return GetBoolProperty("ShowPosition", true); } set { SetBoolProperty("ShowPosition", true, value); } }
    }

    /// <summary>A control that sends files to the server: file inputs with browse, add, remove, upload and cancel buttons, a progress bar and validation.</summary>
    public class ASPxUploadControl : ASPxWebControl {
        BrowseButtonProperties browseButton;
        RemoveButtonProperties removeButton;
        CancelButtonProperties cancelButton;
        UploadButtonProperties uploadButton;
        AddButtonProperties addButton;
        UploadAdvancedModeSettings advancedModeSettings;
        UploadControlValidationSettings validationSettings;
        UploadProgressBarSettings progressBarSettings;
        readonly Paddings paddings = new Paddings();
        readonly ImagePropertiesEx clearFileSelectionImage = new ImagePropertiesEx();
        readonly UploadControlNullTextStyle nullTextStyle = new UploadControlNullTextStyle();
        readonly UploadControlTextBoxStyle textBoxStyle = new UploadControlTextBoxStyle();
        readonly UploadControlBrowseButtonStyle browseButtonStyle = new UploadControlBrowseButtonStyle();
        readonly UploadControlButtonStyle buttonStyle = new UploadControlButtonStyle();
        readonly ProgressStyle progressBarStyle = new ProgressStyle();
        readonly ProgressBarIndicatorStyle progressBarIndicatorStyle = new ProgressBarIndicatorStyle();
        readonly UploadControlDropZoneStyle dropZoneStyle = new UploadControlDropZoneStyle();
        readonly UploadControlFileListStyle fileListStyle = new UploadControlFileListStyle();
        readonly DisabledStyle disabledStyle = new DisabledStyle();

        public ASPxUploadControl() { }

        protected internal virtual BrowseButtonProperties CreateBrowseButtonProperties() { return new BrowseButtonProperties(this); }
        protected internal virtual RemoveButtonProperties CreateRemoveButtonProperties() { return new RemoveButtonProperties(this); }
        protected internal virtual CancelButtonProperties CreateCancelButtonProperties() { return new CancelButtonProperties(this); }
        protected internal virtual UploadButtonProperties CreateUploadButtonProperties() { return new UploadButtonProperties(this); }
        protected internal virtual UploadAdvancedModeSettings CreateUploadAdvancedModeSettings() { return new UploadAdvancedModeSettings(this); }
        protected internal virtual UploadControlValidationSettings CreateUploadControlValidationSettings() { return new UploadControlValidationSettings(this); }

        public BrowseButtonProperties BrowseButton { get { return browseButton ?? (browseButton = CreateBrowseButtonProperties()); } }
        public RemoveButtonProperties RemoveButton { get { return removeButton ?? (removeButton = CreateRemoveButtonProperties()); } }
        public CancelButtonProperties CancelButton { get { return cancelButton ?? (cancelButton = CreateCancelButtonProperties()); } }
        public UploadButtonProperties UploadButton { get { return uploadButton ?? (uploadButton = CreateUploadButtonProperties()); } }
        public AddButtonProperties AddButton { get { return addButton ?? (addButton = new AddButtonProperties(this)); } }
        public UploadAdvancedModeSettings AdvancedModeSettings { get { return advancedModeSettings ?? (advancedModeSettings = CreateUploadAdvancedModeSettings()); } }
        public UploadControlValidationSettings ValidationSettings { get { return validationSettings ?? (validationSettings = CreateUploadControlValidationSettings()); } }
        public UploadProgressBarSettings ProgressBarSettings { get { return progressBarSettings ?? (progressBarSettings = new UploadProgressBarSettings(this)); } }

        public int Size { get { return GetIntProperty("Size", 0); } set { SetIntProperty("Size", 0, value); } }
        public int FileInputCount { get { return GetIntProperty("FileInputCount", 1); } set { SetIntProperty("FileInputCount", 1, value); } }
        public bool ShowUI { get { return GetBoolProperty("ShowUI", true); } set { SetBoolProperty("ShowUI", true, value); } }
        public bool ShowCancelButton { get { return GetBoolProperty("ShowCancelButton", false); } set { SetBoolProperty("ShowCancelButton", false, value); } }
        public bool ShowAddRemoveButtons { get { return GetBoolProperty("ShowAddRemoveButtons", false); } set { SetBoolProperty("ShowAddRemoveButtons", false, value); } }
        public bool Native { get { return GetBoolProperty("Native", false); } set { SetBoolProperty("Native", false, value); } }
        public bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
        public DefaultBoolean RightToLeft { get { return (DefaultBoolean)GetObjectProperty("RightToLeft", DefaultBoolean.Default); } set { SetObjectProperty("RightToLeft", DefaultBoolean.Default, value); } }
        public string ImageFolder { get { return GetStringProperty("ImageFolder", string.Empty); } set { SetStringProperty("ImageFolder", string.Empty, value); } }
        public string SpriteCssFilePath { get { return GetStringProperty("SpriteCssFilePath", string.Empty); } set { SetStringProperty("SpriteCssFilePath", string.Empty, value); } }
        public string SpriteImageUrl { get { return GetStringProperty("SpriteImageUrl", string.Empty); } set { SetStringProperty("SpriteImageUrl", string.Empty, value); } }
        public Unit FileInputSpacing { get { return (Unit)GetObjectProperty("FileInputSpacing", Unit.Empty); } set { SetObjectProperty("FileInputSpacing", Unit.Empty, value); } }
        public Unit RemoveButtonSpacing { get { return (Unit)GetObjectProperty("RemoveButtonSpacing", Unit.Empty); } set { SetObjectProperty("RemoveButtonSpacing", Unit.Empty, value); } }
        public Unit AddUploadButtonsSpacing { get { return (Unit)GetObjectProperty("AddUploadButtonsSpacing", Unit.Empty); } set { SetObjectProperty("AddUploadButtonsSpacing", Unit.Empty, value); } }
        public Unit ButtonSpacing { get { return (Unit)GetObjectProperty("ButtonSpacing", Unit.Empty); } set { SetObjectProperty("ButtonSpacing", Unit.Empty, value); } }
        public Unit CancelButtonSpacing { get { return (Unit)GetObjectProperty("CancelButtonSpacing", Unit.Empty); } set { SetObjectProperty("CancelButtonSpacing", Unit.Empty, value); } }
        public AddUploadButtonsHorizontalPosition AddUploadButtonsHorizontalPosition { get { return (AddUploadButtonsHorizontalPosition)GetEnumProperty("AddUploadButtonsHorizontalPosition", AddUploadButtonsHorizontalPosition.Left); } set { SetEnumProperty("AddUploadButtonsHorizontalPosition", AddUploadButtonsHorizontalPosition.Left, value); } }
        public CancelButtonHorizontalPosition CancelButtonHorizontalPosition { get { return (CancelButtonHorizontalPosition)GetEnumProperty("CancelButtonHorizontalPosition", CancelButtonHorizontalPosition.Center); } set { SetEnumProperty("CancelButtonHorizontalPosition", CancelButtonHorizontalPosition.Center, value); } }
        public ImagesBase ParentImages { get; set; }
        public StylesBase ParentStyles { get; set; }
        public Paddings Paddings { get { return paddings; } }
        public ImagePropertiesEx ClearFileSelectionImage { get { return clearFileSelectionImage; } }
        public UploadControlNullTextStyle NullTextStyle { get { return nullTextStyle; } }
        public UploadControlTextBoxStyle TextBoxStyle { get { return textBoxStyle; } }
        public UploadControlBrowseButtonStyle BrowseButtonStyle { get { return browseButtonStyle; } }
        public UploadControlButtonStyle ButtonStyle { get { return buttonStyle; } }
        public ProgressStyle ProgressBarStyle { get { return progressBarStyle; } }
        public ProgressBarIndicatorStyle ProgressBarIndicatorStyle { get { return progressBarIndicatorStyle; } }
        public UploadControlDropZoneStyle DropZoneStyle { get { return dropZoneStyle; } }
        public UploadControlFileListStyle FileListStyle { get { return fileListStyle; } }
        public DisabledStyle DisabledStyle { get { return disabledStyle; } }

        /// <summary>The space between file inputs that the control renders.</summary>
        protected internal virtual Unit GetFileInputSpacing() { return FileInputSpacing; }
        protected internal string GetProgressBarControlID() { return "UploadProgressBar"; }
        protected internal string GetFileListProgressDefaultID() { return "FileListProgress"; }
        protected internal string GetFileListRowTemplateID() { return "FileListRowTemplate"; }
        /// <summary>The progress bar's style: the control's own merged over an empty one.</summary>
        protected internal AppearanceStyleBase GetProgressStyle() {
            AppearanceStyle style = new AppearanceStyle();
            style.CopyFrom(ProgressBarStyle);
            return style;
        }
        protected internal AppearanceStyleBase GetProgressBarIndicatorStyle() {
            AppearanceStyle style = new AppearanceStyle();
            style.CopyFrom(ProgressBarIndicatorStyle);
            return style;
        }
        /// <summary>The style of one file in the file list, taken from the file list's style.</summary>
        protected internal UploadControlFileListItemStyle CreateFileListItemStyle() {
            UploadControlFileListItemStyle style = new UploadControlFileListItemStyle();
            style.CopyFrom(FileListStyle);
            return style;
        }
        protected override string GetClientObjectClassName() { return "ASPxClientUploadControl"; }
        /// <summary>The control's client script is emitted everywhere but on a designer's surface.</summary>
        protected bool IsScriptEnabled() { return !DesignMode; }
        protected override void CreateChildControls() { ClearControlFields(); base.CreateChildControls(); }
    }
}

namespace DevExpress.Web.Internal {
    public static partial class RenderUtils {
        /// <summary>A literal control that writes the given text as it is.</summary>
        public static System.Web.UI.LiteralControl CreateLiteralControl(string text) { return new System.Web.UI.LiteralControl(text); }
        /// <summary>The link's text, url, target and tooltip; a disabled link keeps its text and loses its url.</summary>
        public static void PrepareHyperLink(System.Web.UI.WebControls.HyperLink link, string text, string navigateUrl, string target, string toolTip, bool enabled) {
            if(link == null) return;
            PrepareHyperLink(link, text, enabled ? navigateUrl : string.Empty, enabled ? target : string.Empty);
            link.ToolTip = toolTip ?? string.Empty;
            link.Enabled = enabled;
        }
        /// <summary>A link drawn as plain text while it has no url.</summary>
        public static InternalHyperLink CreateHyperLink(bool allowId) { return CreateHyperLink(allowId, false); }
    }
}
