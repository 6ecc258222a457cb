// Stand-in for the web-controls library's panel container base (the callback panel's base: its content controls, callback flags, loading panel and client-side events), written from fragment 053's callers.
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>The content panels of a panel container, read by index.</summary>
    public class PanelCollection {
        readonly ASPxPanelContainerBase owner;
        public PanelCollection(ASPxPanelContainerBase owner) { this.owner = owner; }
        public int Count { get { return owner.PanelCollectionInternal.Count; } }
        public ContentControl this[int index] { get { return owner.PanelCollectionInternal[index]; } }
    }

    /// <summary>A control that holds one content panel (the page's markup inside it), which it can send back alone on a callback.</summary>
    public class ASPxPanelContainerBase : ASPxDataWebControl {
        protected static readonly object EventBeforeGetCallbackResult = new object();
        ContentControlCollection panelCollectionInternal;
        PanelCollection panelCollection;
        SettingsLoadingPanel settingsLoadingPanel;
        LinkStyle linkStyle;
        int renderingLevel;

        public ASPxPanelContainerBase() { }

        protected virtual ContentControlCollection CreateContentControlCollection() { return new ContentControlCollection(this); }
        protected virtual ContentControl CreateDefaultPanelContent() { return new ContentControl(); }
        /// <summary>The content panels; the first one is made on first use.</summary>
        protected internal ContentControlCollection PanelCollectionInternal {
            get {
                if(panelCollectionInternal == null) {
                    panelCollectionInternal = CreateContentControlCollection();
                    panelCollectionInternal.Add(CreateDefaultPanelContent());
                }
                return panelCollectionInternal;
            }
        }
        public PanelCollection PanelCollection { get { return panelCollection ?? (panelCollection = new PanelCollection(this)); } }
        /// <summary>The panel that holds the content.</summary>
        public ContentControl PanelContent { get { return PanelCollectionInternal.Count > 0 ? PanelCollectionInternal[0] : null; } }
        /// <summary>The control's own child controls, below any that a derived class shows in their place.</summary>
        protected ControlCollection ControlsBase { get { return base.Controls; } }

        protected bool EnableCallbackAnimationInternal { get { return GetBoolProperty("EnableCallbackAnimation", false); } set { SetBoolProperty("EnableCallbackAnimation", false, value); } }
        protected bool EnableCallbackCompressionInternal { get { return GetBoolProperty("EnableCallbackCompression", true); } set { SetBoolProperty("EnableCallbackCompression", true, value); } }
        protected bool ClientVisibleInternal { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
        public bool IsClientVisible() { return ClientVisibleInternal; }
        public SettingsLoadingPanel SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new SettingsLoadingPanel(this)); } }
        public LinkStyle LinkStyle { get { return linkStyle ?? (linkStyle = new LinkStyle()); } }
        public ImagesBase ParentImages { get; set; }
        public StylesBase ParentStyles { get; set; }

        /// <summary>Whether a div covers the content while a callback runs.</summary>
        protected virtual bool HasLoadingDiv() { return HasLoadingPanel(); }
        protected internal virtual bool IsCallbackAnimationEnabled() { return EnableCallbackAnimationInternal; }
        /// <summary>Whether the page handles the control's events on the server.</summary>
        protected virtual bool IsServerSideEventsAssigned() { return Events[EventBeforeGetCallbackResult] != null; }
        protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            if(IsCallbackAnimationEnabled()) properties["enableCallbackAnimation"] = true;
            if(!EnableCallbackCompressionInternal) properties["enableCallbackCompression"] = false;
        }
        /// <summary>Runs the BeforeGetCallbackResult handlers, then the callback's result.</summary>
        protected override object GetCallbackResult() {
            EventHandler handler = Events[EventBeforeGetCallbackResult] as EventHandler;
            if(handler != null) handler(this, EventArgs.Empty);
            return base.GetCallbackResult();
        }
        /// <summary>Marks the control as rendering while a callback's markup is made.</summary>
        protected void BeginRendering() { renderingLevel++; }
        protected void EndRendering() { if(renderingLevel > 0) renderingLevel--; }
    }
}

namespace DevExpress.Web {
    /// <summary>The base of the popup controls: a control whose content shows in a window over the page (its default window when the page defines none).</summary>
    public class ASPxPopupControlBase : ASPxWebControl {
        PopupWindow defaultWindow;
        public ASPxPopupControlBase() { }
        protected virtual PopupWindow CreateDefaultWindow() { return new Internal.DefaultPopupWindow(this); }
        /// <summary>The window the control shows when the page defines none.</summary>
        public PopupWindow DefaultWindow { get { return defaultWindow ?? (defaultWindow = CreateDefaultWindow()); } }
        public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
        public bool IsClientVisible() { return ClientVisible; }
        public bool IsAccessibilityCompliantRender() { return ((ISkinOwner)this).IsAccessibilityCompliant(); }
        protected internal virtual bool IsHeaderVisible(PopupWindow window) { return true; }
        protected internal virtual bool IsFooterVisible(PopupWindow window) { return false; }
        protected internal virtual bool IsWindowDragging() { return false; }
        /// <summary>The window's own width, else the control's.</summary>
        protected internal Unit GetWindowWidth(PopupWindow window) { return window != null && !window.Width.IsEmpty ? window.Width : Width; }
        protected internal Unit GetWindowHeight(PopupWindow window) { return window != null && !window.Height.IsEmpty ? window.Height : Height; }
        /// <summary>The target frame of the window's header link.</summary>
        protected internal string GetTarget(PopupWindow window) { return window != null ? window.Target : string.Empty; }
        /// <summary>A naming container for a template of the window.</summary>
        protected internal PopupControlTemplateContainer CreateTemplateContainer(PopupWindow window) { return new PopupControlTemplateContainer(window); }
    }
    /// <summary>The naming container a popup window's template is instantiated in.</summary>
    public class PopupControlTemplateContainer : TemplateContainerBase {
        public PopupControlTemplateContainer(PopupWindow window) : base(window != null ? window.Index : -1, window) { Window = window; }
        public PopupWindow Window { get; private set; }
    }
    public partial class ASPxPopupControl {
        protected internal override bool IsHeaderVisible(PopupWindow window) { return ShowHeader; }
        protected internal override bool IsFooterVisible(PopupWindow window) { return ShowFooter; }
        protected internal override bool IsWindowDragging() { return AllowDragging; }
    }
    public partial class PopupWindow {
        public Unit Width { get { return GetUnitProperty("Width", Unit.Empty); } set { SetUnitProperty("Width", Unit.Empty, value); } }
        public Unit Height { get { return GetUnitProperty("Height", Unit.Empty); } set { SetUnitProperty("Height", Unit.Empty, value); } }
        public string Target { get { return GetStringProperty("Target", string.Empty); } set { SetStringProperty("Target", string.Empty, value); } }
        /// <summary>The control the window belongs to (its collection's owner, or the control of a default window).</summary>
        protected internal ASPxPopupControlBase OwnerPopupControl { get; set; }
        /// <summary>A modal window lets the page's viewport scroll under it.</summary>
        public bool CanScrollViewPort() {
            ASPxPopupControl popup = (OwnerPopupControl ?? (Collection != null ? Collection.Owner as ASPxPopupControlBase : null)) as ASPxPopupControl;
            return popup != null && popup.Modal;
        }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>The window that a popup control shows when the page defines none: it holds the popup's content controls.</summary>
    public class DefaultPopupWindow : PopupWindow {
        ContentControlCollection contentCollection;
        ContentControl contentControl;
        public DefaultPopupWindow(ASPxPopupControlBase popupControl) { PopupControl = popupControl; OwnerPopupControl = popupControl; }
        public ASPxPopupControlBase PopupControl { get; private set; }
        protected virtual ContentControlCollection CreateContentControlCollection(Control ownerControl) { return new ContentControlCollection(ownerControl); }
        protected virtual ContentControl CreateContentControl() { return new ContentControl(); }
        /// <summary>The content controls of the window, owned by the popup control.</summary>
        public ContentControlCollection ContentCollection { get { return contentCollection ?? (contentCollection = CreateContentControlCollection(PopupControl)); } }
        /// <summary>The window's content control, made and added on first use.</summary>
        public ContentControl ContentControl {
            get {
                if(contentControl == null) {
                    contentControl = CreateContentControl();
                    ContentCollection.Add(contentControl);
                }
                return contentControl;
            }
        }
    }
}
