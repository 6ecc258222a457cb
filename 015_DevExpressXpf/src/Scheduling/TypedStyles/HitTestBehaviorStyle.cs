/*
 * Gives HitTestBehavior a typed style with a single nullable HitTestType setting. The setting is
 * stored under HitTestBehavior.HitTestTypeProperty through the inherited GetValue and SetValue. A
 * HitTestType_Source partner holds a MarkupExtension for the same field through GetSource_ and
 * SetSource.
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
    /// The class derives from TypedStyleBase directly. Unlike the DataSource and TimeRuler styles,
    /// it declares no GetTargetType override.
    /// </summary>
    public class HitTestBehaviorStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
        
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(HitTestBehavior), "HitTestType")]
        public SchedulerHitTestType? HitTestType {
            // The nullable type argument matches the property type, so null is a legal value for
            // the getter's result. Unlike the DataSource properties, this attribute carries no
            // category.
            get { return GetValue<SchedulerHitTestType?>(HitTestBehavior.HitTestTypeProperty, typeof(HitTestBehavior)); }
            set { SetValue(HitTestBehavior.HitTestTypeProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(HitTestBehavior), "HitTestType")]
        public MarkupExtension HitTestType_Source {
            get { return GetSource_(HitTestBehavior.HitTestTypeProperty); }
            set { SetSource(HitTestBehavior.HitTestTypeProperty, value); }
        }
    }
}
