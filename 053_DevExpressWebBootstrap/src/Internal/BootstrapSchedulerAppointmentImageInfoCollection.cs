/*
 * Builds the standard appointment images for a Bootstrap scheduler. After the base creates each
 * image, types that map to a non-empty icon CSS class get their properties replaced by a
 * BootstrapIconImageProperties copy carrying that class. The render service then emits such images
 * as a span with the class instead of an image.
 */
using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler.Drawing;
using DevExpress.XtraScheduler.Drawing;
using System;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerAppointmentImageInfoCollection : AppointmentImageInfoCollection {
        /// <summary>
        /// Needed by the icon-class lookup, which reads the CSS classes from this scheduler each
        /// time a standard image is created.
        /// </summary>
        protected BootstrapScheduler Scheduler { get; private set; }
        public BootstrapSchedulerAppointmentImageInfoCollection(BootstrapScheduler scheduler, AppointmentImageProvider appointmentImageProvider)
            : base(appointmentImageProvider) {
            this.Scheduler = scheduler;
        }

        protected override AppointmentImageInfo CreateStandardImage(AppointmentImageType type, bool useIndex) {
            AppointmentImageInfo info = base.CreateStandardImage(type, useIndex);
            // The result is empty for every type other than Reminder, Recurrence and NoRecurrence,
            // and also whenever the scheduler's CSS class getter returns empty; in those cases the
            // base image is returned untouched.
            string className = GetBootstrapIconCssClass(type);
            if (!string.IsNullOrEmpty(className)) {
                // The base properties are copied first so their other settings survive; only the
                // sprite CSS class is then set.
                BootstrapIconImageProperties imageProperties = new BootstrapIconImageProperties();
                ((PropertiesBase)imageProperties).Assign((PropertiesBase)info.ImageProperties);
                imageProperties.SpriteProperties.CssClass = GetBootstrapIconCssClass(type);
                // Swapping in the subtype is what makes the render service's type test choose the
                // icon path for this image.
                info.ImageProperties = imageProperties;
            }
            return info;
        }

        /// <summary>
        /// Maps each recurrence or reminder image type to the matching Bootstrap icon class from
        /// the scheduler's CssClasses.
        /// </summary>
        private string GetBootstrapIconCssClass(AppointmentImageType type) {
            switch (type) {
                case AppointmentImageType.Reminder:
                    return Scheduler.CssClasses.GetIconAptReminderCssClassForRender();
                case AppointmentImageType.Recurrence:
                    return Scheduler.CssClasses.GetIconAptRecurrenceCssClassForRender();
                case AppointmentImageType.NoRecurrence:
                    return Scheduler.CssClasses.GetIconAptNoRecurrenceCssClassForRender();
                default:
                    return String.Empty;
            }
        }
    }
}
