/*
 * Adapts a WPF IValueConverter to the scheduler's mapping-converter interface. Both directions
 * call the wrapped converter with the invariant culture and with the caller's parameter combined
 * with the scheduler by SchedulerMappingConverterParameter.Create.
 */
namespace DevExpress.Xpf.Scheduling.Internal {
    using System;
    using System.Globalization;
    using System.Text;
    using System.Windows.Data;
    using DevExpress.Utils;
    using DevExpress.XtraScheduler;
    public class SchedulerMappingConverterWrapper : ISchedulerMappingConverter {
        IValueConverter converter;
        SchedulerControl scheduler;
        public SchedulerMappingConverterWrapper(IValueConverter converter, SchedulerControl scheduler) {
            // Only converter is checked; scheduler is stored as given and goes into every
            // parameter.
            Guard.ArgumentNotNull(converter, "converter");
            this.converter = converter;
            this.scheduler = scheduler;
        }
        public object Convert(object obj, Type targetType, object parameter) {
            return converter.Convert(obj, targetType, CreateParameter(parameter), CultureInfo.InvariantCulture);
        }
        public object ConvertBack(object obj, Type targetType, object parameter) {
            return converter.ConvertBack(obj, targetType, CreateParameter(parameter), CultureInfo.InvariantCulture);
        }
        SchedulerMappingConverterParameter CreateParameter(object parameter) {
            return SchedulerMappingConverterParameter.Create(scheduler, parameter);
        }
    }
}
