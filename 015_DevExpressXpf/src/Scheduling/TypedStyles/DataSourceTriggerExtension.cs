/*
 * Mirrors the DataSource typed style for triggers. Each property reads and writes a DataSource
 * dependency property through GetValue and SetValue, keyed by the same DataSource.*Property fields
 * and owner type that the style uses. Unlike the style, it has no MarkupExtension "_Source"
 * partners, so every value is given as a plain typed value. The class declares no fields and does
 * not override the target type, so storage and target handling rest on the inherited base.
 */
using System.ComponentModel;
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
    /// The class inherits the framework-content-element trigger extension, which matches the
    /// style's content-element base. Its properties are the style's ten value properties, in the
    /// same order.
    /// </summary>
    public class DataSourceTriggerExtension : DevExpress.Xpf.Core.TypedStyles.DXFrameworkContentElementTriggerExtension {
        
        /// <summary>
        /// The description attribute and "Data" category match the style's
        /// AppointmentLabelMappings, so both show the same way in a property browser.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentLabelMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public AppointmentLabelMappings AppointmentLabelMappings {
            get { return GetValue<AppointmentLabelMappings>(DataSource.AppointmentLabelMappingsProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentLabelMappingsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentLabelsSource"), System.ComponentModel.CategoryAttribute("Data")]
        public object AppointmentLabelsSource {
            // This is typed object, so any value can be assigned as a condition with no conversion
            // in this accessor.
            get { return GetValue<object>(DataSource.AppointmentLabelsSourceProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentLabelsSourceProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public AppointmentMappings AppointmentMappings {
            get { return GetValue<AppointmentMappings>(DataSource.AppointmentMappingsProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentMappingsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentsSource"), System.ComponentModel.CategoryAttribute("Data")]
        public object AppointmentsSource {
            // AppointmentsSource and AppointmentMappings are independent keys here, just as they
            // are in the style.
            get { return GetValue<object>(DataSource.AppointmentsSourceProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentsSourceProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentStatusesSource"), System.ComponentModel.CategoryAttribute("Data")]
        public object AppointmentStatusesSource {
            get { return GetValue<object>(DataSource.AppointmentStatusesSourceProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentStatusesSourceProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentStatusMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public AppointmentStatusMappings AppointmentStatusMappings {
            get { return GetValue<AppointmentStatusMappings>(DataSource.AppointmentStatusMappingsProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentStatusMappingsProperty, value); }
        }
        /// <summary>
        /// This is one of the two "Options" properties, together with ResourceSharing; the rest are
        /// "Data".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "DateTimeSavingMode"), System.ComponentModel.CategoryAttribute("Options")]
        public DateTimeSavingMode DateTimeSavingMode {
            get { return GetValue<DateTimeSavingMode>(DataSource.DateTimeSavingModeProperty, typeof(DataSource)); }
            set { SetValue(DataSource.DateTimeSavingModeProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "ResourceMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public ResourceMappings ResourceMappings {
            get { return GetValue<ResourceMappings>(DataSource.ResourceMappingsProperty, typeof(DataSource)); }
            set { SetValue(DataSource.ResourceMappingsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "ResourceSharing"), System.ComponentModel.CategoryAttribute("Options")]
        public bool ResourceSharing {
            // GetValue<bool> returns a non-nullable bool, so a condition on ResourceSharing is
            // always true or false when read back.
            get { return GetValue<bool>(DataSource.ResourceSharingProperty, typeof(DataSource)); }
            set { SetValue(DataSource.ResourceSharingProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "ResourcesSource"), System.ComponentModel.CategoryAttribute("Data")]
        public object ResourcesSource {
            // This is typed object like the other sources and keyed by
            // DataSource.ResourcesSourceProperty.
            get { return GetValue<object>(DataSource.ResourcesSourceProperty, typeof(DataSource)); }
            set { SetValue(DataSource.ResourcesSourceProperty, value); }
        }
    }
}
