/*
 * Gives the scheduler's DataSource element a typed style, so its data and option settings can be
 * set with compile-time types. Each typed property reads its value with GetValue, passing a
 * DataSource.*Property field and typeof(DataSource), and writes it with SetValue using the same
 * field. Each value property has a MarkupExtension partner named with a "_Source" suffix. The
 * partner reads and writes the same field through GetSource_ and SetSource, so a binding or
 * resource reference can supply the value instead of a literal. The class declares no fields, so
 * all stored state lives in the inherited base.
 */
using System;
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
    /// The class inherits the framework-content-element style base. The properties declared here
    /// add DataSource's own dependency properties, and each one is keyed by a DataSource.*Property
    /// field.
    /// </summary>
    public class DataSourceStyle : DevExpress.Xpf.Core.TypedStyles.DXFrameworkContentElementStyle {
        /// <summary>
        /// The reported target type is DataSource. That is the same type passed as the owner
        /// argument in every GetValue call below, so the two must be changed together.
        /// </summary>
        protected override Type GetTargetType() { return typeof(DataSource); }
        
        /// <summary>
        /// The description attribute names the DataSource property this accessor mirrors. Its
        /// string must match the dependency property field used in the getter and setter, here
        /// AppointmentLabelMappingsProperty. The "Data" category groups the property in a property
        /// browser.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentLabelMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public AppointmentLabelMappings AppointmentLabelMappings {
            // GetValue takes both the property field and typeof(DataSource). Its type argument
            // fixes the returned type to AppointmentLabelMappings.
            get { return GetValue<AppointmentLabelMappings>(DataSource.AppointmentLabelMappingsProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentLabelMappingsProperty, value); }
        }
        /// <summary>
        /// This has the same description and category as AppointmentLabelMappings. A
        /// MarkupExtension set here targets the same dependency property field as the typed setter
        /// above, so the two are alternative ways to supply one value.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentLabelMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public MarkupExtension AppointmentLabelMappings_Source {
            // GetSource_ and SetSource take only the property field, unlike GetValue, which also
            // takes the owner type.
            get { return GetSource_(DataSource.AppointmentLabelMappingsProperty); }
            set { SetSource(DataSource.AppointmentLabelMappingsProperty, value); }
        }
        /// <summary>
        /// AppointmentLabelsSource is typed object, so any value can be assigned with no conversion
        /// in this accessor. The same is true of AppointmentsSource, AppointmentStatusesSource and
        /// ResourcesSource in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentLabelsSource"), System.ComponentModel.CategoryAttribute("Data")]
        public object AppointmentLabelsSource {
            get { return GetValue<object>(DataSource.AppointmentLabelsSourceProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentLabelsSourceProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentLabelsSource"), System.ComponentModel.CategoryAttribute("Data")]
        public MarkupExtension AppointmentLabelsSource_Source {
            get { return GetSource_(DataSource.AppointmentLabelsSourceProperty); }
            set { SetSource(DataSource.AppointmentLabelsSourceProperty, value); }
        }
        /// <summary>
        /// The mappings object and its matching source are separate properties with separate keys,
        /// so a style can set either one without the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public AppointmentMappings AppointmentMappings {
            get { return GetValue<AppointmentMappings>(DataSource.AppointmentMappingsProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentMappingsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public MarkupExtension AppointmentMappings_Source {
            get { return GetSource_(DataSource.AppointmentMappingsProperty); }
            set { SetSource(DataSource.AppointmentMappingsProperty, value); }
        }
        /// <summary>
        /// Like the other *Source properties, this is typed object. The paired mappings object sits
        /// under AppointmentMappingsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentsSource"), System.ComponentModel.CategoryAttribute("Data")]
        public object AppointmentsSource {
            get { return GetValue<object>(DataSource.AppointmentsSourceProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentsSourceProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentsSource"), System.ComponentModel.CategoryAttribute("Data")]
        public MarkupExtension AppointmentsSource_Source {
            get { return GetSource_(DataSource.AppointmentsSourceProperty); }
            set { SetSource(DataSource.AppointmentsSourceProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentStatusesSource"), System.ComponentModel.CategoryAttribute("Data")]
        public object AppointmentStatusesSource {
            get { return GetValue<object>(DataSource.AppointmentStatusesSourceProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentStatusesSourceProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentStatusesSource"), System.ComponentModel.CategoryAttribute("Data")]
        public MarkupExtension AppointmentStatusesSource_Source {
            get { return GetSource_(DataSource.AppointmentStatusesSourceProperty); }
            set { SetSource(DataSource.AppointmentStatusesSourceProperty, value); }
        }
        /// <summary>
        /// This is typed AppointmentStatusMappings. Setting it does not touch
        /// AppointmentStatusesSource, which is stored under its own key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentStatusMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public AppointmentStatusMappings AppointmentStatusMappings {
            get { return GetValue<AppointmentStatusMappings>(DataSource.AppointmentStatusMappingsProperty, typeof(DataSource)); }
            set { SetValue(DataSource.AppointmentStatusMappingsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "AppointmentStatusMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public MarkupExtension AppointmentStatusMappings_Source {
            get { return GetSource_(DataSource.AppointmentStatusMappingsProperty); }
            set { SetSource(DataSource.AppointmentStatusMappingsProperty, value); }
        }
        /// <summary>
        /// DateTimeSavingMode and ResourceSharing are the only properties here in the "Options"
        /// category; every other property is in "Data".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "DateTimeSavingMode"), System.ComponentModel.CategoryAttribute("Options")]
        public DateTimeSavingMode DateTimeSavingMode {
            get { return GetValue<DateTimeSavingMode>(DataSource.DateTimeSavingModeProperty, typeof(DataSource)); }
            set { SetValue(DataSource.DateTimeSavingModeProperty, value); }
        }
        /// <summary>
        /// This partner carries the same "Options" category as DateTimeSavingMode, so both appear
        /// together in a property browser.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "DateTimeSavingMode"), System.ComponentModel.CategoryAttribute("Options")]
        public MarkupExtension DateTimeSavingMode_Source {
            get { return GetSource_(DataSource.DateTimeSavingModeProperty); }
            set { SetSource(DataSource.DateTimeSavingModeProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "ResourceMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public ResourceMappings ResourceMappings {
            get { return GetValue<ResourceMappings>(DataSource.ResourceMappingsProperty, typeof(DataSource)); }
            set { SetValue(DataSource.ResourceMappingsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "ResourceMappings"), System.ComponentModel.CategoryAttribute("Data")]
        public MarkupExtension ResourceMappings_Source {
            get { return GetSource_(DataSource.ResourceMappingsProperty); }
            set { SetSource(DataSource.ResourceMappingsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "ResourceSharing"), System.ComponentModel.CategoryAttribute("Options")]
        public bool ResourceSharing {
            // GetValue<bool> yields a non-nullable bool, so this getter cannot report an unset
            // value as null.
            get { return GetValue<bool>(DataSource.ResourceSharingProperty, typeof(DataSource)); }
            set { SetValue(DataSource.ResourceSharingProperty, value); }
        }
        /// <summary>
        /// A binding assigned here can drive the bool ResourceSharing value through the same
        /// dependency property field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "ResourceSharing"), System.ComponentModel.CategoryAttribute("Options")]
        public MarkupExtension ResourceSharing_Source {
            get { return GetSource_(DataSource.ResourceSharingProperty); }
            set { SetSource(DataSource.ResourceSharingProperty, value); }
        }
        /// <summary>
        /// ResourcesSource is the last value-and-partner pair. Like the other sources, it is typed
        /// object and in the "Data" category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "ResourcesSource"), System.ComponentModel.CategoryAttribute("Data")]
        public object ResourcesSource {
            get { return GetValue<object>(DataSource.ResourcesSourceProperty, typeof(DataSource)); }
            set { SetValue(DataSource.ResourcesSourceProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DataSource), "ResourcesSource"), System.ComponentModel.CategoryAttribute("Data")]
        public MarkupExtension ResourcesSource_Source {
            get { return GetSource_(DataSource.ResourcesSourceProperty); }
            set { SetSource(DataSource.ResourcesSourceProperty, value); }
        }
    }
}
