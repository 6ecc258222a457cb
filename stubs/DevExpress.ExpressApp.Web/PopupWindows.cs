// Stand-in for the application framework's ASP.NET windows and popup controls, written from the callers in 012.
using System;
using System.Collections.Generic;
using System.Web.UI;
using DevExpress.ExpressApp.Templates;
using DevExpress.Web;

namespace DevExpress.ExpressApp.Web {
    /// <summary>A window of the web platform: the page that shows it registers its client scripts.</summary>
    public class WebWindow : Window {
        readonly List<string> registeredScriptResources = new List<string>();
        public WebWindow(XafApplication application, TemplateContext context, ICollection<Controller> controllers, bool isMain, bool activateControllersImmediately)
            : base(application, context, controllers, isMain, activateControllersImmediately) { }
        /// <summary>The page of the request being served (none outside a request).</summary>
        public static Page CurrentRequestPage { get; set; }
        /// <summary>The script resources registered for the page, as "type's assembly: resource name".</summary>
        public IList<string> RegisteredScriptResources { get { return registeredScriptResources; } }
        public void RegisterClientScriptResource(Type type, string resourceName) {
            string entry = type.Assembly.GetName().Name + ": " + resourceName;
            if(!registeredScriptResources.Contains(entry)) registeredScriptResources.Add(entry);
            Page page = CurrentRequestPage;
            if(page != null) page.ClientScript.RegisterClientScriptResource(type, resourceName);
        }
    }
    /// <summary>Reads and writes view shortcuts as query strings.</summary>
    public interface IHttpRequestManager {
        string GetQueryString(ViewShortcut shortcut);
        ViewShortcut GetViewShortcut(string queryString);
    }
    public partial class RequestManager : IHttpRequestManager { }
    public class PopupShowingEventArgs : EventArgs {
        public PopupShowingEventArgs(Controls.XafPopupWindowControl popupControl) { PopupControl = popupControl; }
        public Controls.XafPopupWindowControl PopupControl { get; private set; }
    }
    /// <summary>Shows popup windows: each one gets a popup control, announced by PopupShowing.</summary>
    public class PopupWindowManager {
        public event EventHandler<PopupShowingEventArgs> PopupShowing;
        public Controls.XafPopupWindowControl ShowPopup(PopupWindow window) {
            Controls.XafPopupWindowControl control = new Controls.XafPopupWindowControl();
            if(PopupShowing != null) PopupShowing(this, new PopupShowingEventArgs(control));
            control.Show();
            return control;
        }
    }
    public partial class WebApplication {
        readonly PopupWindowManager popupWindowManager = new PopupWindowManager();
        public PopupWindowManager PopupWindowManager { get { return popupWindowManager; } }
    }
}

namespace DevExpress.ExpressApp.Web.Controls {
    public class CustomizePopupControlEventArgs : EventArgs {
        public CustomizePopupControlEventArgs(ASPxPopupControl popupControl) { PopupControl = popupControl; }
        public ASPxPopupControl PopupControl { get; private set; }
    }
    public class CustomizePopupWindowSizeEventArgs : EventArgs {
        public System.Web.UI.WebControls.Unit Width { get; set; }
        public System.Web.UI.WebControls.Unit Height { get; set; }
        public bool Handled { get; set; }
    }
    /// <summary>The control that shows popup windows in a page: it makes the popup control, lets handlers customize it and size it.</summary>
    public class XafPopupWindowControl : Control {
        public event EventHandler<CustomizePopupControlEventArgs> CustomizePopupControl;
        public event EventHandler<CustomizePopupWindowSizeEventArgs> CustomizePopupWindowSize;
        public ASPxPopupControl PopupControl { get; private set; }
        /// <summary>Makes the popup control; its size is 800x600 unless a handler sets it.</summary>
        public ASPxPopupControl Show() {
            PopupControl = new ASPxPopupControl();
            if(CustomizePopupControl != null) CustomizePopupControl(this, new CustomizePopupControlEventArgs(PopupControl));
            CustomizePopupWindowSizeEventArgs size = new CustomizePopupWindowSizeEventArgs();
            if(CustomizePopupWindowSize != null) CustomizePopupWindowSize(this, size);
            PopupControl.Width = size.Handled ? size.Width : new System.Web.UI.WebControls.Unit(800);
            PopupControl.Height = size.Handled ? size.Height : new System.Web.UI.WebControls.Unit(600);
            return PopupControl;
        }
    }
    /// <summary>A page that holds the popup window control.</summary>
    public interface IXafPopupWindowControlContainer {
        XafPopupWindowControl XafPopupWindowControl { get; }
    }
}
