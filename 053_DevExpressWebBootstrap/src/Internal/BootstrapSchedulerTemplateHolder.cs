/*
 * Keeps one template builder per scheduler view and returns the templates of the view the
 * scheduler currently shows. The constructor fills a map from view type to a builder factory. Each
 * hierarchy build adds a new container, discards the earlier builders, and creates and initializes
 * a fresh builder for every registered view. GetTemplatesJson reads only those builders, so it
 * returns null until a hierarchy has been built.
 */
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerTemplateHolder : ASPxInternalWebControl {
        protected internal BootstrapScheduler Scheduler { get; private set; }
        protected internal TemplatesContainer Container { get; private set; }
        /// <summary>
        /// The map stores factories rather than instances, so each build gets new builders. Because
        /// it is keyed by view type, registering a type twice keeps only the later factory.
        /// </summary>
        protected Dictionary<SchedulerViewType, Func<BootstrapSchedulerViewTemplatesBuilder>> TemplatesBuilderFactory { get; private set; }
        protected List<BootstrapSchedulerViewTemplatesBuilder> TemplatesBuilders { get; private set; }


        public BootstrapSchedulerTemplateHolder(BootstrapScheduler scheduler) {
            Scheduler = scheduler;
            TemplatesBuilderFactory = new Dictionary<SchedulerViewType, Func<BootstrapSchedulerViewTemplatesBuilder>>();
            TemplatesBuilders = new List<BootstrapSchedulerViewTemplatesBuilder>();
            RegisterTemplateSources();
        }

        protected override void ClearControlFields() {
            base.ClearControlFields();
            Container = null;
        }
        protected override void CreateControlHierarchy() {
            Container = new TemplatesContainer(true);
            Controls.Add(Container);
            // Earlier builders are dropped first; AddRange enumerates the Select at once, so the
            // list ends with exactly one builder per registered view type.
            TemplatesBuilders.Clear();

            TemplatesBuilders.AddRange(TemplatesBuilderFactory.Select(x => {
                var builder = x.Value();
                builder.Initialize(x.Key, this);
                return builder;
            }));
        }
        public IDictionary GetTemplatesJson() {
            // Takes the first builder whose ViewType equals the scheduler's ActiveViewType; when
            // none matches, FirstOrDefault yields null.
            return TemplatesBuilders.Where(x => x.ViewType == Scheduler.ActiveViewType)
                .Select(x => x.GetTemplatesJson()).FirstOrDefault();
        }

        protected void RegisterTemplateSources() {
            RegisterTemplatesBuilder<BootstrapSchedulerDayViewTemplatesBuilder>(SchedulerViewType.Day);
            RegisterTemplatesBuilder<BootstrapSchedulerWeekViewTemplatesBuilder>(SchedulerViewType.Week);
            RegisterTemplatesBuilder<BootstrapSchedulerFullWeekViewTemplatesBuilder>(SchedulerViewType.FullWeek);
            RegisterTemplatesBuilder<BootstrapSchedulerMonthViewTemplatesBuilder>(SchedulerViewType.Month);
            RegisterTemplatesBuilder<BootstrapSchedulerTimelineViewTemplatesBuilder>(SchedulerViewType.Timeline);
            RegisterTemplatesBuilder<BootstrapSchedulerWorkWeekViewTemplatesBuilder>(SchedulerViewType.WorkWeek);
        }
        protected void RegisterTemplatesBuilder<TTemplateBuilder>(SchedulerViewType type) where TTemplateBuilder : BootstrapSchedulerViewTemplatesBuilder, new() {
            TemplatesBuilderFactory[type] = () => new TTemplateBuilder();
        }
    }
}
