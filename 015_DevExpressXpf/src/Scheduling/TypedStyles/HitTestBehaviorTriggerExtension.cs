/*
 * Mirrors the HitTestBehavior typed style for triggers. It exposes the same nullable HitTestType
 * property, keyed by HitTestBehavior.HitTestTypeProperty with HitTestBehavior as the owner type.
 * It has no MarkupExtension _Source partner, and it declares no fields.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Markup;
using System.Windows.Media.Animation;
using System.Windows.Media.TextFormatting;
using DevExpress.Data;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Utils;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.UI;
using DevExpress.Utils.Controls;
using DevExpress.XtraScheduler.Drawing;
using DevExpress.Xpf.Printing;
using DevExpress.XtraScheduler.Printing;
using DevExpress.Data.Browsing.Design;
using System.Windows.Controls.Primitives;
using DevExpress.XtraScheduler.Native;
using DevExpress.Xpf.Scheduling.Menu;
using DevExpress.Xpf.Scheduling.Printing;
using DevExpress.Xpf.Scheduling.UIAutomation;
using DevExpress;
using DevExpress.Data.Browsing;
using System.ComponentModel.Design;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.Scheduling.TypedStyles;
using DevExpress.Xpf.Scheduling.Extensions;
using DevExpress.Xpf.Scheduling.Native;
using DevExpress.Utils.Serializing;
using DevExpress.XtraScheduler.Localization;
using System.Windows.Threading;
using DevExpress.Internal;
using DevExpress.Xpf.Scheduling.Themes;
using DevExpress.Xpf.LayoutControl;
using System.Windows.Data.Native;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.Native;
namespace DevExpress.Xpf.Scheduling.TypedStyles {
    /// <summary>
    /// The class builds directly on TypedTriggerBaseExtension rather than on a
    /// framework-content-element trigger base.
    /// </summary>
    public class HitTestBehaviorTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
        
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(HitTestBehavior), "HitTestType")]
        public SchedulerHitTestType? HitTestType {
            // SchedulerHitTestType? is used as the type argument so that it matches the property
            // type, which allows null for both getter and setter.
            get { return GetValue<SchedulerHitTestType?>(HitTestBehavior.HitTestTypeProperty, typeof(HitTestBehavior)); }
            set { SetValue(HitTestBehavior.HitTestTypeProperty, value); }
        }
    }
}
