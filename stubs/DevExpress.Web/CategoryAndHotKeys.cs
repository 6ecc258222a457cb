// Stand-in for the web-controls library's names that the Bootstrap scheduler (053) uses: the localized category attribute of the
// Bootstrap controls' members and the library's table of hot-key codes.
using System;
using System.ComponentModel;

namespace DevExpress.Web {
    /// <summary>A member's designer category, looked up by key in the library's texts (the key when there is none).</summary>
    [AttributeUsage(AttributeTargets.All)]
    public class DevExpressWebBootstrapLocalizedCategoryAttribute : CategoryAttribute {
        public DevExpressWebBootstrapLocalizedCategoryAttribute(string key) : base(key) { Key = key; }
        public string Key { get; private set; }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>The key codes the controls' client hot keys are built from.</summary>
    public static class InternalHotKeys {
        public const int Enter = 13, Escape = 27, Space = 32, PageUp = 33, PageDown = 34, End = 35, Home = 36,
            Left = 37, Up = 38, Right = 39, Down = 40, Delete = 46;
    }
}

namespace DevExpress.Web {
    public partial class ASPxButton {
        /// <summary>Whether the button takes the keyboard focus (false: it renders out of the tab order).</summary>
        public bool AllowFocus { get { return GetBoolProperty("AllowFocus", true); } set { SetBoolProperty("AllowFocus", true, value); } }
    }
    public partial class ASPxLabel {
        /// <summary>Whether the label gets a client object the page's script can call.</summary>
        public bool EnableClientSideAPI { get { return GetBoolProperty("EnableClientSideAPI", false); } set { SetBoolProperty("EnableClientSideAPI", false, value); } }
    }
    public abstract partial class ASPxMenuBase {
        /// <summary>Whether the menu gets a client object the page's script can call.</summary>
        public bool EnableClientSideAPI { get { return GetBoolProperty("EnableClientSideAPI", false); } set { SetBoolProperty("EnableClientSideAPI", false, value); } }
    }
}
