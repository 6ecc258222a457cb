/*
 * Mirrors the month-view templates for the week view by overriding two template properties whose
 * getters and setters only forward to the base. DateHeaderTemplate is browsable and serialized as
 * inner content. DateCellHeaderTemplate is kept out of the property grid, editor completion and
 * persisted markup, though it still works when assigned in code.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.ASPxScheduler;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapSchedulerWeekViewTemplates : WeekViewTemplates {

        [PersistenceMode(PersistenceMode.InnerProperty)]
        [TemplateContainer(typeof(DateHeaderTemplateContainer))]
        [NotifyParentProperty(true)]
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [DefaultValue(null)]
        public override ITemplate DateHeaderTemplate {
            get { return base.DateHeaderTemplate; }
            set { base.DateHeaderTemplate = value; }
        }
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [TemplateContainer(typeof(DateHeaderTemplateContainer))]
        [NotifyParentProperty(true)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DefaultValue(null)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override ITemplate DateCellHeaderTemplate {
            get { return base.DateCellHeaderTemplate; }
            set { base.DateCellHeaderTemplate = value; }
        }
    }
}
