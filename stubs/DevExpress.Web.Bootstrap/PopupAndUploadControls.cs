// Stand-in for the library's Bootstrap grid popup settings (header filter and edit form) that fragment 053's grid uses; compiled into 053 because the edit form makes 053's adaptivity settings.
namespace DevExpress.Web.Bootstrap {
    /// <summary>The header filter popup of a Bootstrap grid.</summary>
    public class BootstrapGridViewHeaderFilterPopupSettings : GridViewHeaderFilterPopupSettings {
        public BootstrapGridViewHeaderFilterPopupSettings(ASPxGridView grid) : base(grid) { }
    }
    /// <summary>The edit form popup of a Bootstrap grid; it adapts to narrow windows through 053's adaptivity settings.</summary>
    public class BootstrapGridViewEditFormPopupSettings : GridViewEditFormPopupSettings {
        public BootstrapGridViewEditFormPopupSettings(ASPxGridView grid) : base(grid) { }
        public new BootstrapGridPopupEditFormAdaptivitySettings SettingsAdaptivity { get { return (BootstrapGridPopupEditFormAdaptivitySettings)base.SettingsAdaptivity; } }
        protected override GridPopupControlAdaptivitySettings CreateAdaptivitySettings() { return new BootstrapGridPopupEditFormAdaptivitySettings(Owner); }
    }
}

namespace DevExpress.Web.Bootstrap {
    /// <summary>The upload button of a Bootstrap upload control.</summary>
    public class BootstrapUploadButtonProperties : UploadButtonProperties {
        public BootstrapUploadButtonProperties(IPropertiesOwner owner) : base(owner) { }
    }
    /// <summary>The advanced-mode settings of a Bootstrap upload control.</summary>
    public class BootstrapUploadAdvancedModeSettings : UploadAdvancedModeSettings {
        public BootstrapUploadAdvancedModeSettings(IPropertiesOwner owner) : base(owner) { }
    }
}

namespace DevExpress.Web.Bootstrap.Internal {
    using System.Web.UI;
    using System.Web.UI.WebControls;
    using DevExpress.Web.Internal;

    /// <summary>A progress bar drawn as a Bootstrap progress element: an outer div and an indicator div whose width is the position.</summary>
    public class BootstrapProgressBarBase : ASPxInternalWebControl {
        readonly AppearanceStyle indicatorStyle = new AppearanceStyle();
        public BootstrapProgressBarBase() { }
        public string DisplayFormatString { get; set; }
        public ProgressBarDisplayMode DisplayMode { get; set; }
        public bool ShowPosition { get; set; } = true;
        public bool ClientVisible { get; set; } = true;
        public decimal Minimum { get; set; }
        public decimal Maximum { get; set; } = 100m;
        public decimal Position { get; set; }
        public AppearanceStyle IndicatorStyle { get { return indicatorStyle; } }
        protected WebControl IndicatorDiv { get; private set; }
        /// <summary>The control whose skin this bar follows (none by default).</summary>
        protected virtual ISkinOwner GetParentSkinOwner() { return null; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void ClearControlFields() { IndicatorDiv = null; }
        protected override void CreateControlHierarchy() {
            IndicatorDiv = RenderUtils.CreateDiv();
            Controls.Add(IndicatorDiv);
        }
        /// <summary>The bar's classes, the indicator's width from the position, and the position text where shown.</summary>
        protected override void PrepareControlHierarchy() {
            RenderUtils.AppendDefaultDXClassName(this, "progress");
            RenderUtils.AppendDefaultDXClassName(IndicatorDiv, "progress-bar");
            IndicatorDiv.ControlStyle.CopyFrom(IndicatorStyle);
            decimal range = Maximum - Minimum;
            decimal percent = range > 0 ? (Position - Minimum) * 100m / range : 0m;
            IndicatorDiv.Style[HtmlTextWriterStyle.Width] = decimal.Round(percent, 2).ToString(System.Globalization.CultureInfo.InvariantCulture) + "%";
            IndicatorDiv.Controls.Clear();
            if(ShowPosition) IndicatorDiv.Controls.Add(new LiteralControl(System.Web.HttpUtility.HtmlEncode(GetDisplayText(percent))));
            RenderUtils.SetVisibility(this, ClientVisible, true);
        }
        string GetDisplayText(decimal percent) {
            switch(DisplayMode) {
                case ProgressBarDisplayMode.Position: return string.Format(string.IsNullOrEmpty(DisplayFormatString) ? "{0}" : DisplayFormatString, Position);
                case ProgressBarDisplayMode.Custom: return string.Format(string.IsNullOrEmpty(DisplayFormatString) ? "{0}" : DisplayFormatString, Position, Minimum, Maximum);
                default: return string.Format(string.IsNullOrEmpty(DisplayFormatString) ? "{0:0}%" : DisplayFormatString, percent);
            }
        }
    }

    /// <summary>A button of the Bootstrap upload control: a button element with the button's text and the id suffix of its kind.</summary>
    public class BootstrapUploadControlButtonControl : ASPxInternalWebControl {
        public BootstrapUploadControlButtonControl(BootstrapUploadControl upload, UploadControlButtonPropertiesBase button, string name, string text) {
            Upload = upload; Button = button; Name = name; Text = text;
        }
        protected BootstrapUploadControl Upload { get; private set; }
        protected UploadControlButtonPropertiesBase Button { get; private set; }
        protected string Name { get; private set; }
        protected string Text { get; private set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Button; } }
        protected override void CreateControlHierarchy() { Controls.Add(new LiteralControl(Text)); }
        protected override void PrepareControlHierarchy() {
            ID = Button.GetButtonIDSuffix();
            Attributes["type"] = "button";
            RenderUtils.AppendDefaultDXClassName(this, "btn " + BootstrapUploadControlCssClasses.ButtonSystemCssClass);
        }
    }

    /// <summary>The body of a Bootstrap upload control: the drop zone, the file inputs (a real input under a fake one) and the upload frame.</summary>
    public abstract class BootstrapMainUploadControlBase : ASPxInternalWebControl {
        protected BootstrapMainUploadControlBase(BootstrapUploadControl upload) { Upload = upload; }
        protected BootstrapUploadControl Upload { get; private set; }
        protected WebControl InlineDropZoneDiv { get; set; }
        protected WebControl UploadIframe { get; set; }
        protected override void ClearControlFields() { InlineDropZoneDiv = null; UploadIframe = null; }
        /// <summary>The drop zone inside the control, where drag and drop is on.</summary>
        protected void CreateInlineDropZoneDiv() {
            if(!Upload.AdvancedModeSettings.EnableDragAndDrop) return;
            InlineDropZoneDiv = RenderUtils.CreateDiv();
            Controls.Add(InlineDropZoneDiv);
        }
        protected void PrepareInlineDropZoneDiv() {
            RenderUtils.AppendDefaultDXClassName(InlineDropZoneDiv, BootstrapUploadControlCssClasses.DropZoneSystemCssClass);
            InlineDropZoneDiv.ControlStyle.CopyFrom(Upload.DropZoneStyle);
        }
        /// <summary>The hidden frame that posts the files.</summary>
        protected void CreateUploadIframe() {
            UploadIframe = new WebControl(HtmlTextWriterTag.Iframe);
            UploadIframe.ID = "UploadIframe";
            UploadIframe.Attributes["name"] = Upload.ClientID + "_UploadIframe";
            RenderUtils.SetVisibility(UploadIframe, false, true);
            Controls.Add(UploadIframe);
        }
        /// <summary>The file input of the given index, with the container that holds it, added to parent.</summary>
        protected void CreateInput(BSInputFileInfo info, WebControl parent, int index) {
            info.InputContainer = RenderUtils.CreateDiv();
            info.InputControl = new WebControl(HtmlTextWriterTag.Input);
            info.InputControl.Attributes["type"] = "file";
            info.InputControl.ID = "TextBox" + index + "_Input";
            info.InputContainer.Controls.Add(info.InputControl);
            parent.Controls.Add(info.InputContainer);
        }
        protected void PrepareInputFile(BSInputFileInfo info, int index) {
            info.InputControl.Attributes["name"] = Upload.UniqueID + "$TextBox" + index;
            if(Upload.AdvancedModeSettings.EnableMultiSelect) info.InputControl.Attributes["multiple"] = "multiple";
            RenderUtils.AppendDefaultDXClassName(info.InputControl, BootstrapUploadControlCssClasses.InputSystemCssClass);
            SetInputTabIndex(info);
        }
        protected virtual void SetInputTabIndex(BSInputFileInfo info) { }
    }

    /// <summary>The visible body of a Bootstrap upload control: a file input with its browse button, and the upload button.</summary>
    public class BootstrapMainUploadControl : BootstrapMainUploadControlBase {
        public BootstrapMainUploadControl(BootstrapUploadControl upload) : base(upload) { }
        protected WebControl MainDiv { get; set; }
        protected BSInputFileInfo InputFileInfo { get; set; }
        protected WebControl UploadButton { get; set; }
        protected override void CreateControlHierarchy() {
            CreateInlineDropZoneDiv();
            MainDiv = RenderUtils.CreateDiv();
            Controls.Add(MainDiv);
            InputFileInfo = new BSInputFileInfo();
            CreateInput(InputFileInfo, MainDiv, 0);
            InputFileInfo.BrowseButton = new BootstrapUploadControlButtonControl(Upload, Upload.BrowseButton, "BrowseButton", Upload.HtmlEncode(Upload.BrowseButton.Text));
            MainDiv.Controls.Add(InputFileInfo.BrowseButton);
            UploadButton = new BootstrapUploadControlButtonControl(Upload, Upload.UploadButton, "UploadButton", Upload.HtmlEncode(Upload.UploadButton.Text));
            MainDiv.Controls.Add(UploadButton);
            if(!Upload.DesignMode) CreateUploadIframe();
        }
        protected override void PrepareControlHierarchy() {
            RenderUtils.AssignAttributes(Upload, MainDiv);
            RenderUtils.AppendDefaultDXClassName(MainDiv, BootstrapUploadControlCssClasses.UploadControlSystemCssClass);
            PrepareInputFile(InputFileInfo, 0);
            if(InlineDropZoneDiv != null) PrepareInlineDropZoneDiv();
        }
    }
}

namespace DevExpress.Web.Bootstrap.Internal.Utils { internal static class BootstrapUtilsNamespace { } }

namespace DevExpress.Web.Bootstrap {
    using System.Collections.Generic;
    /// <summary>The css classes of a Bootstrap grid column: its header's class (kept by key like the other class sets).</summary>
    public class BootstrapGridViewColumnCssClasses : BootstrapCssClasses {
        public BootstrapGridViewColumnCssClasses(WebColumnBase column) : base(column != null && column.Collection != null ? column.Collection.Owner as ASPxWebControl : null) { }
        public string Header { get { return GetCssClass("Header"); } set { SetCssClass("Header", value); } }
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.Add("Header");
        }
    }
}

namespace DevExpress.Web.Bootstrap {
    using DevExpress.Web.Bootstrap.Internal;

    /// <summary>A popup control drawn as a Bootstrap modal dialog: header, body with the content, footer; its css classes and Bootstrap settings.</summary>
    public class BootstrapPopupControl : ASPxPopupControl, IBootstrapPopupCssClassesOwner {
        BootstrapPopupControlCssClasses cssClasses;
        BootstrapPopupControlBootstrapSpecificSettings settingsBootstrap;
        public BootstrapPopupControl() { }
        public BootstrapPopupControlCssClasses CssClasses { get { return cssClasses ?? (cssClasses = new BootstrapPopupControlCssClasses(this)); } }
        public BootstrapPopupControlBootstrapSpecificSettings SettingsBootstrap { get { return settingsBootstrap ?? (settingsBootstrap = CreateBootstrapSettings()); } }
        protected virtual BootstrapPopupControlBootstrapSpecificSettings CreateBootstrapSettings() { return new BootstrapPopupControlBootstrapSpecificSettings(this); }
        protected virtual BSPCMainControl CreateMainControl() { return new BSPCMainControl(this); }
        protected override void CreateControlHierarchy() { Controls.Add(CreateMainControl()); }
        protected override void RenderContents(System.Web.UI.HtmlTextWriter writer) { RenderChildren(writer); }
        protected override string GetClientObjectClassName() { return "dx.BootstrapClientPopupControl"; }
        protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
            return DevExpress.Web.Internal.ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses, SettingsBootstrap);
        }
    }
}

namespace DevExpress.Web.Bootstrap.Internal {
    using System.Web.UI;

    /// <summary>The header of a Bootstrap popup: the popup's header text as the modal title.</summary>
    public class BSPCHeaderControl : BSPCHeaderFooterControl {
        public BSPCHeaderControl(ASPxPopupControlBase popupControl) : base(popupControl) { }
        ASPxPopupControl Popup { get { return PopupControl as ASPxPopupControl; } }
        protected override ITemplate Template { get { return null; } }
        protected override string TemplateContainerID { get { return "HT"; } }
        protected override ITemplate ContentTemplate { get { return null; } }
        protected override string ContentTemplateContainerID { get { return "HCT"; } }
        protected override string Text { get { return Popup != null ? Popup.HeaderText : string.Empty; } }
        protected override string NavigateUrl { get { return string.Empty; } }
        protected override string RenderCssClass { get { return "dxbs-popup-header"; } }
        protected override BootstrapRenderElement RenderElement { get { return BootstrapRenderElement.ModalHeader; } }
    }
    /// <summary>The footer of a Bootstrap popup: the popup's footer template.</summary>
    public class BSPCFooterControl : BSPCHeaderFooterControl {
        public BSPCFooterControl(ASPxPopupControlBase popupControl) : base(popupControl) { }
        ASPxPopupControl Popup { get { return PopupControl as ASPxPopupControl; } }
        protected override ITemplate Template { get { return Popup != null ? Popup.FooterContentTemplate : null; } }
        protected override string TemplateContainerID { get { return "FT"; } }
        protected override ITemplate ContentTemplate { get { return null; } }
        protected override string ContentTemplateContainerID { get { return "FCT"; } }
        protected override string Text { get { return string.Empty; } }
        protected override string NavigateUrl { get { return string.Empty; } }
        protected override string RenderCssClass { get { return "dxbs-popup-footer"; } }
        protected override BootstrapRenderElement RenderElement { get { return BootstrapRenderElement.ModalFooter; } }
    }
    /// <summary>The body of a Bootstrap popup: the content of its window.</summary>
    public class BSPCBodyControl : BSPCElementControl {
        public BSPCBodyControl(ASPxPopupControlBase popupControl) : base(popupControl) { }
        protected override void CreateControlHierarchy() {
            DevExpress.Web.Internal.DefaultPopupWindow window = Window as DevExpress.Web.Internal.DefaultPopupWindow;
            if(window != null) Controls.Add(window.ContentControl);
        }
        protected override void PrepareControlHierarchy() {
            BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.ModalBody);
        }
    }
}

namespace DevExpress.Web.Bootstrap {
    using System.Web.UI.WebControls;
    using DevExpress.Web.Bootstrap.Internal;

    /// <summary>The Bootstrap render helpers called on the control itself (control.SetRenderElement(...)); each one forwards to BootstrapRenderUtils or RenderUtils.</summary>
    public static class BootstrapRenderExtensions {
        public static void SetRenderElement(this WebControl control, params BootstrapRenderElement[] elements) { BootstrapRenderUtils.SetRenderElement(control, elements); }
        public static void SetRenderElement(this WebControl control, BootstrapRenderElement element, BootstrapSizing sizing, bool setSizingOnly = false) { BootstrapRenderUtils.SetRenderElement(control, element, sizing, setSizingOnly); }
        public static void SetRenderElement(this WebControl control, BootstrapRenderElement element, BootstrapRenderOption option, bool setOptionOnly = false) { BootstrapRenderUtils.SetRenderElement(control, element, option, setOptionOnly); }
        public static void SetRenderElement(this WebControl control, BootstrapRenderElement element, BootstrapRenderOption option, BootstrapSizing sizing, bool setOptionSizingOnly = false) { BootstrapRenderUtils.SetRenderElement(control, element, option, sizing, setOptionSizingOnly); }
        public static void SetRenderState(this WebControl control, BootstrapRenderState state) { BootstrapRenderUtils.SetRenderState(control, state); }
        public static void SetDialogSizing(this WebControl control, BootstrapDialogSizing sizing) { BootstrapRenderUtils.SetDialogSizing(control, sizing); }
        public static void AppendDefaultDXClassName(this WebControl control, string className) { DevExpress.Web.Internal.RenderUtils.AppendDefaultDXClassName(control, className); }
    }
}

namespace DevExpress.Web.Bootstrap.Internal {
    using System.Web.UI;
    using System.Web.UI.WebControls;
    using DevExpress.Web.Rendering;

    /// <summary>A table cell of a Bootstrap grid that holds a column's editor for one row (inline or in the edit form): the column's edit template, instantiated for the row.</summary>
    public abstract class BSGridViewTableEditorCellBase : TableCell {
        protected BSGridViewTableEditorCellBase(GridViewRenderHelper renderHelper, GridViewDataColumn column, int visibleIndex, bool removeLeftBorder, bool removeRightBorder, bool hasTopCaption = false) {
            RenderHelper = renderHelper; Column = column; VisibleIndex = visibleIndex;
            RemoveLeftBorder = removeLeftBorder; RemoveRightBorder = removeRightBorder; HasTopCaption = hasTopCaption;
        }
        protected GridViewRenderHelper RenderHelper { get; private set; }
        protected GridViewDataColumn Column { get; private set; }
        protected int VisibleIndex { get; private set; }
        protected bool RemoveLeftBorder { get; private set; }
        protected bool RemoveRightBorder { get; private set; }
        protected bool HasTopCaption { get; private set; }
        protected abstract EditorInplaceMode GetEditMode();
        protected override void CreateChildControls() {
            if(Column.EditItemTemplate == null) return;
            TemplateContainerBase container = new TemplateContainerBase(VisibleIndex, null);
            Column.EditItemTemplate.InstantiateIn(container);
            container.AddToHierarchy(this, "EditTemplate" + VisibleIndex);
        }
        /// <summary>The cell's borders on the removed sides and its mode as a data attribute.</summary>
        protected virtual void PrepareControlHierarchy() {
            if(RemoveLeftBorder) Style["border-left-width"] = "0";
            if(RemoveRightBorder) Style["border-right-width"] = "0";
            Attributes["data-edit-mode"] = GetEditMode().ToString();
        }
        protected override void Render(HtmlTextWriter writer) {
            EnsureChildControls();
            PrepareControlHierarchy();
            base.Render(writer);
        }
    }
}

namespace DevExpress.Web.Bootstrap {
    /// <summary>A field (column) of a Bootstrap list box.</summary>
    public class BootstrapListBoxField : ListBoxColumn {
        public BootstrapListBoxField() { }
        public BootstrapListBoxField(string fieldName) : base(fieldName) { }
        public BootstrapListBoxField(string fieldName, string caption) : base(fieldName, caption) { }
    }
}

namespace DevExpress.Web.Bootstrap {
    using System;
    using System.Web.UI;
    using System.Web.UI.WebControls;
    using DevExpress.Web.Bootstrap.Internal;
    using DevExpress.Web.Internal;

    public partial class BootstrapEditorCssClassesBase {
        protected internal string GetBinaryImageCssClass() { return GetCssClassForRender("BinaryImage"); }
    }

    /// <summary>The settings of a Bootstrap hyperlink editor: the link's icon class besides the hyperlink settings.</summary>
    public class BootstrapHyperLinkProperties : HyperLinkProperties {
        public BootstrapHyperLinkProperties() { }
        public BootstrapHyperLinkProperties(IPropertiesOwner owner) : base(owner) { }
        public string IconCssClass { get { return GetStringProperty("IconCssClass", string.Empty); } set { SetStringProperty("IconCssClass", string.Empty, value); } }
    }
    /// <summary>A hyperlink editor drawn as a Bootstrap link, with an icon of its own.</summary>
    public class BootstrapHyperLink : ASPxHyperLink {
        public BootstrapHyperLink() { }
        protected internal new BootstrapHyperLinkProperties Properties { get { return (BootstrapHyperLinkProperties)base.Properties; } }
        protected override EditPropertiesBase CreateProperties() { return new BootstrapHyperLinkProperties(this); }
        protected override void RenderContents(HtmlTextWriter writer) {
            if(!string.IsNullOrEmpty(Properties.IconCssClass)) {
                writer.AddAttribute(HtmlTextWriterAttribute.Class, Properties.IconCssClass);
                writer.RenderBeginTag(HtmlTextWriterTag.Span);
                writer.RenderEndTag();
            }
            base.RenderContents(writer);
        }
    }
}

namespace DevExpress.Web.Bootstrap.Internal {
    using System;
    using System.Web.UI;
    using System.Web.UI.WebControls;
    using DevExpress.Web.Internal;

    /// <summary>The body of a Bootstrap binary image: the image (its bytes as a data url, else the empty image) or the empty-value text.</summary>
    public class BootstrapBinaryImageMainControl : ASPxInternalWebControl {
        public BootstrapBinaryImageMainControl(BootstrapBinaryImage binaryImage) { BinaryImage = binaryImage; }
        protected BootstrapBinaryImage BinaryImage { get; private set; }
        protected WebControl ImageControl { get; private set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void ClearControlFields() { ImageControl = null; }
        protected override void CreateControlHierarchy() {
            string url = GetImageUrl();
            if(string.IsNullOrEmpty(url)) {
                Controls.Add(new LiteralControl(BinaryImage.HtmlEncode(BinaryImage.EmptyImage.AlternateText)));
                return;
            }
            ImageControl = new WebControl(HtmlTextWriterTag.Img);
            ImageControl.Attributes["src"] = url;
            Controls.Add(ImageControl);
        }
        protected override void PrepareControlHierarchy() {
            RenderUtils.AppendDefaultDXClassName(this, "dxbs-binary-image");
            if(ImageControl != null) ImageControl.CssClass = "img-fluid";
        }
        /// <summary>The image's bytes as a data url, or the empty image's url when there are none.</summary>
        protected string GetImageUrl() {
            byte[] bytes = BinaryImage.ContentBytes;
            if(bytes != null && bytes.Length > 0) return "data:image;base64," + Convert.ToBase64String(bytes);
            return BinaryImage.EmptyImage.Url;
        }
    }
}

namespace DevExpress.Web.Bootstrap.Internal {
    using DevExpress.Web.Rendering;

    /// <summary>A command or custom button of a Bootstrap grid row: the grid's button drawn as a Bootstrap button.</summary>
    public class BootstrapGridCommandColumnButtonControl : GridCommandColumnButtonControl {
        public BootstrapGridCommandColumnButtonControl(ASPxGridCommandButtonEventArgs args, ASPxGridBase grid, GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs, bool postponeClick)
            : base(args, grid, getClickHandlerArgs, postponeClick) { }
        public BootstrapGridCommandColumnButtonControl(ASPxGridCustomCommandButtonEventArgs args, ASPxGridBase grid, GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs, bool postponeClick)
            : base(args, grid, getClickHandlerArgs, postponeClick) { }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            BootstrapRenderUtils.SetRenderElement(ButtonControl, BootstrapRenderElement.Button);
        }
    }
}

namespace DevExpress.Web.Bootstrap {
    /// <summary>The Bootstrap versions by their long names, as render modes (compared with BootstrapRenderUtils.BootstrapMode).</summary>
    public static class BootstrapModeType {
        public const BootstrapMode BootstrapVersion3 = BootstrapMode.Bootstrap3;
    }
}
