/*
 * Base for builders of one scheduler view's template JSON; Initialize must run first, since Owner,
 * ViewType and View stay unset until then. GetTemplatesJson calls the
 * EnsureTemplatesJsonRelatedData hook, empty by default, before the abstract core.
 */
using System.Collections;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.Bootstrap;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.Bootstrap.Internal {
    public abstract class BootstrapSchedulerViewTemplatesBuilder {
        public void Initialize(SchedulerViewType type, BootstrapSchedulerTemplateHolder owner) {
            Owner = owner;
            ViewType = type;
            // Containers are created only if this view is the scheduler's active view when
            // Initialize runs.
            if (type == Owner.Scheduler.ActiveViewType) {
                CreateTemplateContainers();
            }
        }
        protected BootstrapSchedulerTemplateHolder Owner { get; private set; }
        public SchedulerViewType ViewType { get; private set; }
        protected SchedulerViewBase View { get { return Owner.Scheduler.Views[ViewType]; } }
        public abstract IDictionary GetTemplatesJsonCore();
        public virtual IDictionary GetTemplatesJson() {
            EnsureTemplatesJsonRelatedData();
            return GetTemplatesJsonCore();
        }
        protected virtual void EnsureTemplatesJsonRelatedData() {
        }
        protected abstract void CreateTemplateContainers();
    }
}
