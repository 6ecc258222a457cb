/*
 * Declares typed styles for SchedulerFrameworkComponent and for TimeScaleBase, whose style builds
 * on it. SchedulerFrameworkComponentStyle only names its target type; TimeScaleBaseStyle derives
 * from it and adds typed wrappers for Caption, Description, DisplayFormat, DisplayFormats and
 * ShowHeaders. Each wrapper's getter calls GetValue with the TimeScaleBase dependency property and
 * owner type, its setter calls SetValue, and each has a _Source twin that passes a MarkupExtension
 * to SetSource. The only trigger extension declared here is the empty one for
 * SchedulerFrameworkComponent.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Scheduling.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Scheduling.TypedStyles {
    /// <summary>
    /// TimeScaleBaseStyle extends this class, so any setter added here would also be available to
    /// time-scale styles.
    /// </summary>
    public class SchedulerFrameworkComponentStyle : DXFrameworkContentElementStyle {
        protected override Type GetTargetType() {
            return typeof(SchedulerFrameworkComponent);
        }
    }
    public class SchedulerFrameworkComponentTriggerExtension : DXFrameworkContentElementTriggerExtension {
    }
    public class TimeScaleBaseStyle : SchedulerFrameworkComponentStyle {
        protected override Type GetTargetType() {
            return typeof(TimeScaleBase);
        }
        /// <summary>
        /// Caption, Description and DisplayFormat are plain strings handed to SetValue unchanged;
        /// the wrappers do no formatting, trimming or validation.
        /// </summary>
        [DXTypedStyleDescription(typeof(TimeScaleBase), "Caption")]
        public string Caption {
            get { return GetValue<string>(TimeScaleBase.CaptionProperty, typeof(TimeScaleBase)); }
            set { SetValue(TimeScaleBase.CaptionProperty, value); }
        }
        /// <summary>
        /// Writes the same CaptionProperty as Caption, but from a MarkupExtension, so the caption
        /// can be supplied by markup instead of a literal string.
        /// </summary>
        [DXTypedStyleDescription(typeof(TimeScaleBase), "Caption")]
        public MarkupExtension Caption_Source {
            get { return GetSource_(TimeScaleBase.CaptionProperty); }
            set { SetSource(TimeScaleBase.CaptionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TimeScaleBase), "Description")]
        public string Description {
            get { return GetValue<string>(TimeScaleBase.DescriptionProperty, typeof(TimeScaleBase)); }
            set { SetValue(TimeScaleBase.DescriptionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TimeScaleBase), "Description")]
        public MarkupExtension Description_Source {
            get { return GetSource_(TimeScaleBase.DescriptionProperty); }
            set { SetSource(TimeScaleBase.DescriptionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TimeScaleBase), "DisplayFormat")]
        public string DisplayFormat {
            get { return GetValue<string>(TimeScaleBase.DisplayFormatProperty, typeof(TimeScaleBase)); }
            set { SetValue(TimeScaleBase.DisplayFormatProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TimeScaleBase), "DisplayFormat")]
        public MarkupExtension DisplayFormat_Source {
            get { return GetSource_(TimeScaleBase.DisplayFormatProperty); }
            set { SetSource(TimeScaleBase.DisplayFormatProperty, value); }
        }
        /// <summary>
        /// DisplayFormats holds a sequence of format strings, unlike the single DisplayFormat; the
        /// wrapper passes the IEnumerable&lt;string&gt; reference to SetValue as given and does not
        /// reject null.
        /// </summary>
        [DXTypedStyleDescription(typeof(TimeScaleBase), "DisplayFormats")]
        public IEnumerable<string> DisplayFormats {
            get { return GetValue<IEnumerable<string>>(TimeScaleBase.DisplayFormatsProperty, typeof(TimeScaleBase)); }
            set { SetValue(TimeScaleBase.DisplayFormatsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TimeScaleBase), "DisplayFormats")]
        public MarkupExtension DisplayFormats_Source {
            get { return GetSource_(TimeScaleBase.DisplayFormatsProperty); }
            set { SetSource(TimeScaleBase.DisplayFormatsProperty, value); }
        }
        /// <summary>
        /// ShowHeaders is a bool; ShowHeaders_Source below lets the flag come from a
        /// MarkupExtension instead of a literal true or false.
        /// </summary>
        [DXTypedStyleDescription(typeof(TimeScaleBase), "ShowHeaders")]
        public bool ShowHeaders {
            get { return GetValue<bool>(TimeScaleBase.ShowHeadersProperty, typeof(TimeScaleBase)); }
            set { SetValue(TimeScaleBase.ShowHeadersProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TimeScaleBase), "ShowHeaders")]
        public MarkupExtension ShowHeaders_Source {
            get { return GetSource_(TimeScaleBase.ShowHeadersProperty); }
            set { SetSource(TimeScaleBase.ShowHeadersProperty, value); }
        }
    }
}
