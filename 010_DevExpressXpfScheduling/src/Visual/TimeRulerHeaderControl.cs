/*
 * A content presenter for the time ruler header with no behavior of its own: the static
 * constructor only overrides the default style key, so its appearance comes from a style keyed to
 * this type.
 */
namespace DevExpress.Xpf.Scheduling.Visual {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Media;
    using System.Windows.Markup;
    using DevExpress.Utils.Design;
    using DevExpress.Xpf.Grid;
    using DevExpress.Xpf.LayoutControl;
    using DevExpress.Xpf.Scheduling.Internal;
    using DevExpress.Xpf.Scheduling.Themes;
    using DevExpress.Xpf.Scheduling.Visual;
    using DevExpress.Xpf.Utils;
    using DevExpress.XtraScheduler;
    using DevExpress.Mvvm.UI.Native;
    public class TimeRulerHeaderControl : ContentPresenter {
        static TimeRulerHeaderControl() {
            DependencyPropertyRegistrator<TimeRulerHeaderControl>.New()
                .OverrideDefaultStyleKey()
            ;
        }
        public TimeRulerHeaderControl() {
        }
    }
}
