/*
 * Gives TimeRuler a typed style built on the scheduler framework component style base.
 * GetTargetType reports TimeRuler, and four typed properties store their values under TimeRuler's
 * dependency property fields through the inherited GetValue and SetValue. Each property has a
 * "_Source" partner that holds a MarkupExtension for the same field through GetSource_ and
 * SetSource, so a binding or resource can replace a literal. None of the properties carries a
 * category attribute, and the class keeps no fields.
 */
using System;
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
    /// The class derives from SchedulerFrameworkComponentStyle rather than from the
    /// framework-content-element base used for DataSource.
    /// </summary>
    public class TimeRulerStyle : SchedulerFrameworkComponentStyle {
        /// <summary>
        /// The reported target type, TimeRuler, matches the owner type passed to every GetValue
        /// call below.
        /// </summary>
        protected override Type GetTargetType() { return typeof(TimeRuler); }
        
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TimeRuler), "AlwaysShowTimeDesignator")]
        public bool AlwaysShowTimeDesignator {
            // AlwaysShowTimeDesignator and ShowMinutes are bools. GetValue<bool> returns a
            // non-nullable value, so these getters cannot express an unset state.
            get { return GetValue<bool>(TimeRuler.AlwaysShowTimeDesignatorProperty, typeof(TimeRuler)); }
            set { SetValue(TimeRuler.AlwaysShowTimeDesignatorProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TimeRuler), "AlwaysShowTimeDesignator")]
        public MarkupExtension AlwaysShowTimeDesignator_Source {
            get { return GetSource_(TimeRuler.AlwaysShowTimeDesignatorProperty); }
            set { SetSource(TimeRuler.AlwaysShowTimeDesignatorProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TimeRuler), "Caption")]
        public string Caption {
            // Caption is a string reference, so the type allows the setter to receive null.
            get { return GetValue<string>(TimeRuler.CaptionProperty, typeof(TimeRuler)); }
            set { SetValue(TimeRuler.CaptionProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TimeRuler), "Caption")]
        public MarkupExtension Caption_Source {
            get { return GetSource_(TimeRuler.CaptionProperty); }
            set { SetSource(TimeRuler.CaptionProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TimeRuler), "ShowMinutes")]
        public bool ShowMinutes {
            get { return GetValue<bool>(TimeRuler.ShowMinutesProperty, typeof(TimeRuler)); }
            set { SetValue(TimeRuler.ShowMinutesProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TimeRuler), "ShowMinutes")]
        public MarkupExtension ShowMinutes_Source {
            get { return GetSource_(TimeRuler.ShowMinutesProperty); }
            set { SetSource(TimeRuler.ShowMinutesProperty, value); }
        }
        /// <summary>
        /// TimeZone is a System.TimeZoneInfo reference, which is why the file imports System. The
        /// type also allows null.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TimeRuler), "TimeZone")]
        public TimeZoneInfo TimeZone {
            get { return GetValue<TimeZoneInfo>(TimeRuler.TimeZoneProperty, typeof(TimeRuler)); }
            set { SetValue(TimeRuler.TimeZoneProperty, value); }
        }
        /// <summary>
        /// TimeZone_Source lets a binding or resource supply the TimeZoneInfo for the same
        /// TimeRuler.TimeZoneProperty field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(TimeRuler), "TimeZone")]
        public MarkupExtension TimeZone_Source {
            get { return GetSource_(TimeRuler.TimeZoneProperty); }
            set { SetSource(TimeRuler.TimeZoneProperty, value); }
        }
    }
}
