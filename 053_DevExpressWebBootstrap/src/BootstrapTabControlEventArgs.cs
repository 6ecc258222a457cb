/*
 * Event argument types for Bootstrap tab and page controls: three for BootstrapTab (command,
 * plain, cancelable) and three for BootstrapTabPage. Each constructor accepts only the Bootstrap
 * tab type and passes it to the matching base class. Each Tab property hides the base one with a
 * cast, so handlers read the narrower type without casting.
 */
using System.Web.UI.WebControls;
using DevExpress.Web;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapTabControlCommandEventArgs : TabControlCommandEventArgs {
        public BootstrapTabControlCommandEventArgs(BootstrapTab tab, object commandSource, CommandEventArgs originalArgs)
            : base(tab, commandSource, originalArgs) {
        }
        /// <summary>
        /// The cast throws InvalidCastException if base.Tab holds anything other than a
        /// BootstrapTab.
        /// </summary>
        public new BootstrapTab Tab { get { return (BootstrapTab)base.Tab; } }
    }
    public class BootstrapTabControlEventArgs : TabControlEventArgs {
        public BootstrapTabControlEventArgs(BootstrapTab tab)
            : base(tab) {
        }
        public new BootstrapTab Tab { get { return (BootstrapTab)base.Tab; } }
    }
    public class BootstrapTabControlCancelEventArgs : TabControlCancelEventArgs {
        public BootstrapTabControlCancelEventArgs(BootstrapTab tab)
            : base(tab) {
        }
        public new BootstrapTab Tab { get { return (BootstrapTab)base.Tab; } }
    }

    public class BootstrapPageControlCommandEventArgs : TabControlCommandEventArgs {
        public BootstrapPageControlCommandEventArgs(BootstrapTabPage tab, object commandSource, CommandEventArgs originalArgs)
            : base(tab, commandSource, originalArgs) {
        }
        /// <summary>
        /// BootstrapPageControl.OnTabCommand builds this type, so TabCommand handlers receive it.
        /// </summary>
        public new BootstrapTabPage Tab { get { return (BootstrapTabPage)base.Tab; } }
    }
    public class BootstrapPageControlEventArgs : TabControlEventArgs {
        public BootstrapPageControlEventArgs(BootstrapTabPage tab)
            : base(tab) {
        }
        public new BootstrapTabPage Tab { get { return (BootstrapTabPage)base.Tab; } }
    }
    public class BootstrapPageControlCancelEventArgs : TabControlCancelEventArgs {
        public BootstrapPageControlCancelEventArgs(BootstrapTabPage tab)
            : base(tab) {
        }
        public new BootstrapTabPage Tab { get { return (BootstrapTabPage)base.Tab; } }
    }
}
