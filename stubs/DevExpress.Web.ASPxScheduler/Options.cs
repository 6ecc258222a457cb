// Stand-in for the web scheduler's option groups that fragment 004's options derive from: each keeps its values, raises Changed
// through the options base and returns to its defaults on Reset.
using System;
using DevExpress.Utils.Controls;

namespace DevExpress.Web.ASPxScheduler {
    public enum AdjustColorMode { None, Auto }
    /// <summary>An option group of the scheduler: Reset puts back its defaults (ResetCore) inside one update.</summary>
    public class SchedulerNotificationOptions : BaseOptions {
        public SchedulerNotificationOptions() { }
        protected internal virtual void ResetCore() { }
        public virtual void Reset() {
            BeginUpdate();
            try { ResetCore(); }
            finally { EndUpdate(); }
        }
    }
    /// <summary>Left and right padding (pixels) of the appointments in a day column.</summary>
    public class SchedulerColumnPadding {
        public int Left { get; set; }
        public int Right { get; set; }
    }
    /// <summary>How appointments of a view are shown; the view-specific groups add their own values.</summary>
    public class AppointmentDisplayOptions : SchedulerNotificationOptions {
        AdjustColorMode autoAdjustForeColor = AdjustColorMode.Auto;
        bool showLabel = true, showResource = true;
        public AdjustColorMode AutoAdjustForeColor {
            get { return autoAdjustForeColor; }
            set { if(autoAdjustForeColor == value) return; AdjustColorMode old = autoAdjustForeColor; autoAdjustForeColor = value; OnChanged(new BaseOptionChangedEventArgs("AutoAdjustForeColor", old, value)); }
        }
        public bool ShowLabel {
            get { return showLabel; }
            set { if(showLabel == value) return; showLabel = value; OnChanged(new BaseOptionChangedEventArgs("ShowLabel", !value, value)); }
        }
        public bool ShowResource {
            get { return showResource; }
            set { if(showResource == value) return; showResource = value; OnChanged(new BaseOptionChangedEventArgs("ShowResource", !value, value)); }
        }
        public override void Assign(BaseOptions options) {
            base.Assign(options);
            AppointmentDisplayOptions source = options as AppointmentDisplayOptions;
            if(source == null) return;
            BeginUpdate();
            try {
                AutoAdjustForeColor = source.AutoAdjustForeColor;
                ShowLabel = source.ShowLabel;
                ShowResource = source.ShowResource;
            }
            finally { EndUpdate(); }
        }
        protected internal override void ResetCore() {
            AutoAdjustForeColor = AdjustColorMode.Auto;
            ShowLabel = true;
            ShowResource = true;
        }
    }
    public class DayViewAppointmentDisplayOptions : AppointmentDisplayOptions {
        readonly SchedulerColumnPadding columnPadding = new SchedulerColumnPadding();
        public SchedulerColumnPadding ColumnPadding { get { return columnPadding; } }
        public override void Assign(BaseOptions options) {
            base.Assign(options);
            DayViewAppointmentDisplayOptions source = options as DayViewAppointmentDisplayOptions;
            if(source == null) return;
            columnPadding.Left = source.columnPadding.Left;
            columnPadding.Right = source.columnPadding.Right;
        }
        protected internal override void ResetCore() {
            base.ResetCore();
            columnPadding.Left = 0;
            columnPadding.Right = 0;
        }
    }
    public class WeekViewAppointmentDisplayOptions : AppointmentDisplayOptions { }
    public class MonthViewAppointmentDisplayOptions : WeekViewAppointmentDisplayOptions { }
    public class TimelineViewAppointmentDisplayOptions : AppointmentDisplayOptions { }
    /// <summary>Agenda rows: the appointment height, the subject area and whether a long subject wraps.</summary>
    public class AgendaViewAppointmentDisplayOptions : AppointmentDisplayOptions {
        int appointmentHeight, subjectAreaHeight;
        bool allowMultiLineSubject;
        public int AppointmentHeight {
            get { return appointmentHeight; }
            set { if(appointmentHeight == value) return; int old = appointmentHeight; appointmentHeight = value; OnChanged(new BaseOptionChangedEventArgs("AppointmentHeight", old, value)); }
        }
        public int SubjectAreaHeight {
            get { return subjectAreaHeight; }
            set { if(subjectAreaHeight == value) return; int old = subjectAreaHeight; subjectAreaHeight = value; OnChanged(new BaseOptionChangedEventArgs("SubjectAreaHeight", old, value)); }
        }
        public bool AllowMultiLineSubject {
            get { return allowMultiLineSubject; }
            set { if(allowMultiLineSubject == value) return; allowMultiLineSubject = value; OnChanged(new BaseOptionChangedEventArgs("AllowMultiLineSubject", !value, value)); }
        }
        public override void Assign(BaseOptions options) {
            base.Assign(options);
            AgendaViewAppointmentDisplayOptions source = options as AgendaViewAppointmentDisplayOptions;
            if(source == null) return;
            AppointmentHeight = source.AppointmentHeight;
            SubjectAreaHeight = source.SubjectAreaHeight;
            AllowMultiLineSubject = source.AllowMultiLineSubject;
        }
        protected internal override void ResetCore() {
            base.ResetCore();
            AppointmentHeight = 0;
            SubjectAreaHeight = 0;
            AllowMultiLineSubject = false;
        }
    }
}

namespace DevExpress.XtraScheduler.Native {
    using DevExpress.Web.ASPxScheduler;
    public class SchedulerOptionsViewBase : SchedulerNotificationOptions { }
    public enum HeaderImageAlign { Left, Top, Right, Bottom }
    /// <summary>The resource headers' height, image size and alignment and whether captions are rotated.</summary>
    public class SchedulerResourceHeaderOptionsBase : SchedulerNotificationOptions {
        int height;
        HeaderImageSizeMode imageSizeMode;
        bool rotateCaption = true;
        HeaderImageAlign imageAlign;
        public virtual int Height {
            get { return height; }
            set { if(height == value) return; int old = height; height = value; OnChanged(new BaseOptionChangedEventArgs("Height", old, value)); }
        }
        public virtual HeaderImageSizeMode ImageSizeMode {
            get { return imageSizeMode; }
            set { if(imageSizeMode == value) return; HeaderImageSizeMode old = imageSizeMode; imageSizeMode = value; OnChanged(new BaseOptionChangedEventArgs("ImageSizeMode", old, value)); }
        }
        public bool RotateCaption {
            get { return rotateCaption; }
            set { if(rotateCaption == value) return; rotateCaption = value; OnChanged(new BaseOptionChangedEventArgs("RotateCaption", !value, value)); }
        }
        public HeaderImageAlign ImageAlign {
            get { return imageAlign; }
            set { if(imageAlign == value) return; HeaderImageAlign old = imageAlign; imageAlign = value; OnChanged(new BaseOptionChangedEventArgs("ImageAlign", old, value)); }
        }
        protected internal override void ResetCore() {
            Height = 0;
            ImageSizeMode = default(HeaderImageSizeMode);
            RotateCaption = true;
            ImageAlign = HeaderImageAlign.Left;
        }
    }
}
