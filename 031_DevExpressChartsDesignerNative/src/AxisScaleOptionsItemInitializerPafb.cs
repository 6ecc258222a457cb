/*
 * Supplies the designer's new-item choices for scale options, workday options, work time rules and
 * time intervals through IInstanceInitializer. Each class pairs one or more property grid model
 * types with a localized caption in its Types list, and CreateInstance turns the chosen TypeInfo
 * back into an object. The numeric, date-time and qualitative initializers build that object from
 * TypeInfo.Type by reflection, so each type they list needs a public parameterless constructor.
 * The rest construct one fixed type and ignore the argument. Types builds a fresh list on each
 * read, so the captions come from ChartDesignerLocalizer at the time of the call.
 */
using System;
using System.Collections.Generic;
using System.Text;

using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Xpf.Charts;

namespace DevExpress.Charts.Designer.Native {
    /// <summary>
    /// Offers the three numeric scale option models in the order automatic, manual, continuous,
    /// each captioned with the matching localized string.
    /// </summary>
    public class NumericScaleOptionsItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(WpfChartAutomaticNumericScaleOptionsPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ScaleOptionsAutomatic)),
                    new TypeInfo(typeof(WpfChartManualNumericScaleOptionsPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ScaleOptionsManual)),
                    new TypeInfo(typeof(WpfChartContinuousNumericScaleOptionsPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ScaleOptionsContinuous))
                };
            }
        }
        /// <summary>
        /// Activator.CreateInstance uses the parameterless constructor of type.Type, so whichever
        /// of the three entries is picked yields a new instance of exactly that model. A listed
        /// type without such a constructor would make the call throw.
        /// </summary>
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return Activator.CreateInstance(type.Type);
        }
    }
    /// <summary>
    /// Same three-way choice as the numeric initializer, but over the date-time scale option
    /// models, with the same captions.
    /// </summary>
    public class DateTimeScaleOptionsItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(WpfChartAutomaticDateTimeScaleOptionsPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ScaleOptionsAutomatic)),
                    new TypeInfo(typeof(WpfChartManualDateTimeScaleOptionsPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ScaleOptionsManual)),
                    new TypeInfo(typeof(WpfChartContinuousDateTimeScaleOptionsPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ScaleOptionsContinuous))
                };
            }
        }
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return Activator.CreateInstance(type.Type);
        }
    }
    /// <summary>
    /// Lists a single entry, so the choice always resolves to the qualitative scale options model.
    /// </summary>
    public class QualitativeScaleOptionsItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(WpfChartQualitativeScaleOptionsPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ScaleOptionsContinuous))
                };
            }
        }
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return Activator.CreateInstance(type.Type);
        }
    }
    public class WorkdaysOptionsItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(WorkdaysOptionsPropertyGridModel),ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewWorkdaysOptions)),
                };
            }
        }
        /// <summary>
        /// Returns a new WorkdaysOptionsPropertyGridModel whatever TypeInfo is passed, which
        /// matches the only entry in Types.
        /// </summary>
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return new WorkdaysOptionsPropertyGridModel();
        }
    }
    public class WorkTimeRuleItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(WorkTimeRulePropertyGridModel),ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewWorkTimeRule)),
                };
            }
        }
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return new WorkTimeRulePropertyGridModel();
        }
    }
    public class TimeIntervalItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(TimeIntervalPropertyGridModel),ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewTimeInterval)),
                };
            }
        }
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return new TimeIntervalPropertyGridModel();
        }
    }
    /// <summary>
    /// Narrower form of NumericScaleOptionsItemInitializer that offers only the continuous numeric
    /// model. Its CreateInstance constructs that model directly instead of going through
    /// reflection.
    /// </summary>
    public class ContinuousNumericScaleOptionsItemInitializer : IInstanceInitializer{
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(WpfChartContinuousNumericScaleOptionsPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ScaleOptionsContinuous))
                };
            }
        }
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return new WpfChartContinuousNumericScaleOptionsPropertyGridModel();
        }
    }
    /// <summary>
    /// Date-time counterpart of the class above: only the continuous date-time model is listed and
    /// created.
    /// </summary>
    public class ContinuousDateTimeScaleOptionsItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(WpfChartContinuousDateTimeScaleOptionsPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ScaleOptionsContinuous))
                };
            }
        }
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return new WpfChartContinuousDateTimeScaleOptionsPropertyGridModel();
        }
    }
}
