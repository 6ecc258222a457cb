// Stand-in for the library's Bootstrap menu base that fragment 053's Bootstrap menu and toolbar derive from (their css classes), the
// Bootstrap grid's column count and the version names; compiled into 053 because they make or name 053's own types.
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
    /// <summary>A menu rendered with Bootstrap markup: its css classes (made by the derived menu) and the control that renders its items.</summary>
    public abstract class BootstrapMenuBase : ASPxMenu, IBootstrapMenuCssClassesOwner {
        BootstrapMenuCssClassesBase cssClasses;
        protected BootstrapMenuBase() { }
        /// <summary>The css classes, made on first use.</summary>
        protected internal BootstrapMenuCssClassesBase CssClassesInternal { get { return cssClasses ?? (cssClasses = CreateCssClasses()); } }
        protected abstract BootstrapMenuCssClassesBase CreateCssClasses();
        BootstrapMenuCssClassesBase IBootstrapMenuCssClassesOwner.CssClasses { get { return CssClassesInternal; } }
        protected override IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClassesInternal });
        }
    }
}

namespace DevExpress.Web.Bootstrap {
    /// <summary>The Bootstrap grid: a row has twelve columns.</summary>
    public static class BootstrapGridColumnInfo {
        public const int TotalColumnCount = 12;
    }
    /// <summary>The Bootstrap versions by name, as render modes.</summary>
    public static class BootstrapVersion {
        public const BootstrapMode V3 = BootstrapMode.Bootstrap3;
        public const BootstrapMode v3 = BootstrapMode.Bootstrap3;
        public const BootstrapMode V4 = BootstrapMode.Bootstrap4;
    }
}
