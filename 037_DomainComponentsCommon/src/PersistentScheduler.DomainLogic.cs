using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Xpo;
using DevExpress.Data.Helpers;
using DevExpress.Xpo.Metadata;
using DevExpress.ExpressApp.Reports;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;
using DevExpress.Xpo.DB;
using DevExpress.ExpressApp.Model;
using DevExpress.Utils;
using DevExpress.Persistent.Base.General;
using System.ComponentModel.DataAnnotations;

namespace DomainComponents.Common {
#if !SL
    [DomainComponent, DefaultListViewOptions(true, NewItemRowPosition.None)]
    public interface IPersistentRecurrentEvent : IPersistentEvent, IRecurrentEvent {
        IPersistentRecurrentEvent Pattern { get; set; }
        [FieldSize(FieldSizeAttribute.Unlimited)]
        [EditorAlias("SchedulerRecurrenceInfoPropertyEditor"), XafDisplayName("Recurrence")]
        [ObjectValidatorIgnoreIssue(typeof(ObjectValidatorLargeNonDelayedMember))]
        string RecurrenceInfoXml { get; set; }
    }
#endif
}
