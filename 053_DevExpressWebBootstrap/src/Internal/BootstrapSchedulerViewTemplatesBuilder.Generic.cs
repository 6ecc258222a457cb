/*
 * Builds the template containers a Bootstrap scheduler view turns into JSON for its client-side
 * templates. The constructor fills two registries that map a template-property getter expression
 * to a function producing container metadata: view-specific entries come from
 * RegisterTemplateBuilders, and shared entries cover appointments, resource headers, date headers
 * and day-of-week headers. CreateTemplateContainers resolves each getter, initializes the produced
 * containers and stores them by short template name. EnsureTemplatesJsonRelatedData and then
 * GetTemplatesJsonCore only read what CreateTemplateContainers stored, so that method must run
 * first.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using System.Text.RegularExpressions;
using System.Web.UI;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Drawing;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// TViewInfo is the concrete web view info created for the view, and TViewInfoGeneric is the
	/// cell-container type it enumerates in CreateContainers.
	/// </summary>
	public abstract class BootstrapSchedulerViewTemplatesBuilder<TTemplates, TViewInfo, TViewInfoGeneric> : BootstrapSchedulerViewTemplatesBuilder 
		where TTemplates : SchedulerTemplates
		where TViewInfo : WebViewInfoBase<TViewInfoGeneric>
		where TViewInfoGeneric : IWebViewInfo {

		/// <summary>
		/// Runs from the base constructor, before any derived constructor body, so derived
		/// overrides must not depend on state that a derived constructor sets.
		/// </summary>
		protected abstract void RegisterTemplateBuilders();
		
		/// <summary>
		/// Expression keys compare by reference, so two registrations of the same property make two
		/// entries; both then write to the same short name in TemplateContainers, and the later one
		/// wins.
		/// </summary>
		Dictionary<Expression<Func<TTemplates, ITemplate>>, Func<ITemplate, IEnumerable<ContainerMetadata>>> TemplateBuilders { get; set; }

		protected Dictionary<Expression<Func<SchedulerTemplates, ITemplate>>, Func<ITemplate, IEnumerable<ContainerMetadata>>> CommonTemplateBuilders { get; private set; }

		/// <summary>
		/// Keyed by the short template name from GetShortTemplateName; each value is a materialized
		/// list of initialized containers.
		/// </summary>
		protected Dictionary<string, IEnumerable<ContainerMetadata>> TemplateContainers { get; private set; }

		public BootstrapSchedulerViewTemplatesBuilder() {
			TemplateContainers = new Dictionary<string, IEnumerable<ContainerMetadata>>();
			TemplateBuilders = new Dictionary<Expression<Func<TTemplates, ITemplate>>, Func<ITemplate, IEnumerable<ContainerMetadata>>>();
			CommonTemplateBuilders = new Dictionary<Expression<Func<SchedulerTemplates, ITemplate>>, Func<ITemplate, IEnumerable<ContainerMetadata>>>();
			RegisterCommonTemplateBuilders();
			RegisterTemplateBuilders();
		}

		/// <summary>
		/// Created and Create()-ed once per builder instance, then reused by every CreateContainers
		/// call.
		/// </summary>
		TViewInfo viewInfo = null;
		protected TViewInfo GetViewInfo() {
			if(viewInfo == null) {
				viewInfo = (TViewInfo)View.FactoryHelper.SelectStrategy(View).CreateWebViewInfo(View);
				viewInfo.Create();
			}
			return viewInfo;
		}

		/// <summary>
		/// Flattens every cell container of every resource through createFunc, passing the same
		/// visible intervals to each call; evaluation is deferred until enumeration.
		/// </summary>
		protected IEnumerable<T> CreateContainers<T>(Func<TViewInfoGeneric, TimeIntervalCollection, IEnumerable<T>> createFunc) where T : ContainerMetadata {
			var info = GetViewInfo();
			var visibleIntervals = info.VisibleIntervals;
			foreach(var resourceCells in info.ResourcesCellContainers) {
				foreach(var containerInfo in resourceCells)
					foreach(var result in createFunc(containerInfo, visibleIntervals))
						yield return result;
			}
		}

		/// <summary>
		/// A null template yields an empty sequence, so CreateTemplate stores nothing for that name
		/// and containersGetter is never run.
		/// </summary>
		protected void RegisterTemplateBuilder(Expression<Func<TTemplates, ITemplate>> getter, Func<IEnumerable<ContainerMetadata>> containersGetter) {
			RegisterTemplateBuilder<ContainerMetadata>(getter, (template) => template != null ? containersGetter() : new ContainerMetadata[0]);
		}

		/// <summary>
		/// Unlike the parameterless overload, this passes the template through even when it is
		/// null, leaving that case to containersGetter.
		/// </summary>
		protected void RegisterTemplateBuilder<TContainer>(Expression<Func<TTemplates, ITemplate>> getter, Func<ITemplate, IEnumerable<TContainer>> containersGetter) where TContainer : ContainerMetadata {
			TemplateBuilders[getter] = (template) => containersGetter(template);
		}

		void RegisterCommonTemplateBuilder(Expression<Func<SchedulerTemplates, ITemplate>> getter, Func<IEnumerable<ContainerMetadata>> containersGetter) {
			CommonTemplateBuilders[getter] = (template) => template != null ? containersGetter() : new ContainerMetadata[0];
		}

		/// <summary>
		/// Keeps only names where at least one container yields template info. Because
		/// GetTemplateInfo caches its first result, EnsureTemplatesJsonRelatedData must run before
		/// this. Keys must be unique within one name, or ToDictionary throws.
		/// </summary>
		public override IDictionary GetTemplatesJsonCore() {
			return TemplateContainers.Where(
				tc => tc.Value.Any(c => c.HasTemplateInfo()))
				.ToDictionary(tc => tc.Key, tc => tc.Value.ToDictionary(c => c.UniqueKey, c => c.GetTemplateInfo()));
		}

		/// <summary>
		/// View-specific getters read only the view's inner templates. Common getters try the inner
		/// templates first and fall back to the control's templates. View-specific entries are
		/// stored first, so a common entry with the same short name replaces them.
		/// </summary>
		protected override void CreateTemplateContainers() {
			TTemplates actualTemplates = (TTemplates)View.InnerTemplates;
			CreateTemplate(View, TemplateBuilders, actualTemplates);
			CreateTemplate(View, CommonTemplateBuilders, actualTemplates, View.Control.Templates);
		}

		/// <summary>
		/// The first non-null template across templatesSet is used. The builder is still called
		/// when none is found, and it decides whether that yields containers.
		/// </summary>
		void CreateTemplate<T>(SchedulerViewBase view, Dictionary<Expression<Func<T, ITemplate>>, Func<ITemplate, IEnumerable<ContainerMetadata>>> templateBuilders, params T[] templatesSet) where T : SchedulerTemplates   {
			foreach(var letter in templateBuilders.Keys) {
				ITemplate template = null;
				var func = letter.Compile();
				foreach(T templates in templatesSet) {
					template = func(templates);
					if(template != null)
						break;
				}
				var shortName = GetShortTemplateName(letter);
				var containers = templateBuilders[letter](template);
				// ToList is required because the builders are lazy iterators; re-enumerating them
				// would create new, uninitialized objects instead of the ones stored below.
				if(containers != null && containers.Any()) {
					var containerMetadata = containers.ToList();
					foreach(var container in containerMetadata)
						container.Initialize(Owner, template, shortName);
					TemplateContainers[shortName] = containerMetadata;
				}
			}
		}

		/// <summary>
		/// Lets each container collect data, such as the HTML time cell values, before
		/// GetTemplatesJsonCore caches its template info.
		/// </summary>
		protected override void EnsureTemplatesJsonRelatedData() {
			foreach (IEnumerable<ContainerMetadata> containers in TemplateContainers.Values) {
				foreach(ContainerMetadata container in containers)
					container.EnsureJsonRelatedData();
			}
		}

		void RegisterCommonTemplateBuilders() {
			RegisterCommonTemplateBuilder(t => t.HorizontalAppointmentTemplate, GetHorizontalAppointmentTemplateContainers);
			RegisterCommonTemplateBuilder(v => v.HorizontalSameDayAppointmentTemplate, GetHorizontalAppointmentTemplateContainers);

			RegisterCommonTemplateBuilder(v => v.VerticalResourceHeaderTemplate, GetResourceVHeaderTemplateContainers);
			RegisterCommonTemplateBuilder(v => v.HorizontalResourceHeaderTemplate, GetResourceHHeaderTemplateContainers);
			RegisterCommonTemplateBuilder(v => v.DateHeaderTemplate, GetDateHeaderTemplateContainers);
			RegisterCommonTemplateBuilder(v => v.DayOfWeekHeaderTemplate, GetDayOfWeekHeaderTemplateContainers);
		}

		/// <summary>
		/// Crosses each resource from GetDateHeaderTemplateVisibleResources with each day produced
		/// by ProcessTimeIntervalCollection.
		/// </summary>
		protected IEnumerable<ContainerMetadata> GetDateHeaderTemplateContainers() {
			return
				from r in GetDateHeaderTemplateVisibleResources()
				from c in ProcessTimeIntervalCollection((i, ci, ti) => CreateDateHeaderTemplateContainer(i, ci, ti, r))
				select c;
		}

		/// <summary>
		/// Yields each visible resource when grouped by resource, a single null otherwise (one
		/// header spanning all resources), and nothing when no resource is visible, which leaves no
		/// date header containers.
		/// </summary>
		protected IEnumerable<Resource> GetDateHeaderTemplateVisibleResources() {
			if(View.VisibleResources.Any()) {
				if(View.Control.GroupType == SchedulerGroupType.Resource)
					foreach(Resource res in View.VisibleResources)
						yield return res;
				else
					yield return null;
			}
		}

		protected ContainerMetadata CreateDateHeaderTemplateContainer(int ii, int ci, TimeInterval ti, Resource res) {
			var container = new DateHeaderTemplateContainer(CreateDateHeader(ti, res));
			return new ContainerMetadata(container, GetResourceTimeIntervalKey(ii, ci, res));
		}

		protected WebDateHeader CreateDateHeader(TimeInterval ti, Resource res) {
			return res != null ? new WebDateHeader(ti, res, View.Control) : new WebDateHeader(ti, View.VisibleResources, View.Control);
		}

		/// <summary>
		/// With resource id 5, ii 0 and ci 2 the key is "r5_i0_2". Without grouping it is
		/// "rnull_i0_2".
		/// </summary>
		protected string GetResourceTimeIntervalKey(int ii, int ci, Resource res) {
			return string.Format("r{0}_i{1}_{2}", GetResourceId(res), ii, ci);
		}

		/// <summary>
		/// Falls back to the first visible resource, so a null argument needs at least one visible
		/// resource; First throws on an empty list.
		/// </summary>
		protected Resource GetResource(Resource resource) {
			return resource ?? View.VisibleResources.First();
		}

		/// <summary>
		/// With grouping set to None the id is the literal "null". Otherwise a null resource
		/// resolves to the first visible one.
		/// </summary>
		protected object GetResourceId(Resource res) {
			return View.Control.GroupType == SchedulerGroupType.None ? "null" : GetResource(res).Id;
		}

		/// <summary>
		/// An interval whose end date is one day after its start date yields one container with its
		/// exact times. Under date grouping its indices are (i, 0), otherwise (0, i). Any other
		/// interval is cut into whole days indexed (i, j).
		/// </summary>
		protected virtual IEnumerable<ContainerMetadata> ProcessTimeIntervalCollection(Func<int, int, TimeInterval, ContainerMetadata> process) {
			TimeIntervalCollection collection = View.GetVisibleIntervals();
			bool groupByDate = View.GroupType == SchedulerGroupType.Date;

			for (int i = 0; i < collection.Count; i++) {
				TimeInterval interval = collection[i];
				DateTime date = interval.Start;

				if (interval.End.Date - date.Date.Date == TimeSpan.FromDays(1))
					yield return process(groupByDate ? i : 0, groupByDate ? 0 : i, new TimeInterval(interval.Start, interval.End));
				else
					for (int j = 0; date.Date <= interval.End.Date; j++) {
						yield return process(i, j, new TimeInterval(date.Date, TimeSpan.FromDays(1)));
						date = date.AddDays(1);
					}
			}
		}

		/// <summary>
		/// One container per weekday, starting at FirstDayOfWeek, per resource from
		/// GetDateHeaderTemplateVisibleResources. The key uses the DayOfWeek number, so Monday for
		/// resource 5 gives "r5_d1".
		/// </summary>
		protected IEnumerable<ContainerMetadata> GetDayOfWeekHeaderTemplateContainers() {
			return DateTimeHelper.GetWeekDays(View.Control.FirstDayOfWeek).SelectMany(d =>
				from r in GetDateHeaderTemplateVisibleResources()
				select new ContainerMetadata(
					new DayOfWeekHeaderTemplateContainer(new WebDayOfWeekHeader(d, GetResource(r), View.Control)),
					string.Format("r{0}_d{1}", GetResourceId(r), (int)d))
			);
		}

		/// <summary>
		/// All containers share one HorizontalAppointmentTemplateItems instance. Each key is the
		/// appointment's client id.
		/// </summary>
		protected IEnumerable<ContainerMetadata> GetHorizontalAppointmentTemplateContainers() {
			var items = new HorizontalAppointmentTemplateItems();
			foreach(AppointmentViewInfo viewInfo in View.GetAppointments().Select(apt => new AppointmentViewInfo(apt, View.Control.TimeZoneHelper)))
				yield return new ContainerMetadata(new HorizontalAppointmentTemplateContainer(viewInfo, items), View.Control.GetAppointmentClientId(viewInfo.Appointment));
		}

		/// <summary>
		/// One container per visible resource, keyed by the resource id string.
		/// </summary>
		protected IEnumerable<ContainerMetadata> GetResourceVHeaderTemplateContainers() {
			TimeIntervalCollection visibleIntervals = View.GetVisibleIntervals();
			foreach(Resource resource in View.VisibleResources) {
				var headerInfo = new WebHorizontalResourceHeader(visibleIntervals, resource, null, View.Control);
				var container = new ResourceHeaderTemplateContainer(headerInfo);
				yield return new ContainerMetadata(container, resource.Id.ToString());
			}
		}

		protected IEnumerable<ContainerMetadata> GetResourceHHeaderTemplateContainers() {
			TimeIntervalCollection visibleIntervals = View.GetVisibleIntervals();
			foreach(Resource resource in View.VisibleResources) {
				var headerInfo = new WebVerticalResourceHeader(visibleIntervals, resource, null, View.Control);
				var container = new ResourceHeaderTemplateContainer(headerInfo);
				yield return new ContainerMetadata(container, resource.Id.ToString());
			}
		}

		/// <summary>
		/// Strips every lowercase ASCII letter, so a name such as HorizontalAppointmentTemplate
		/// becomes "HAT" and DayOfWeekHeaderTemplate becomes "DOWHT".
		/// </summary>
		string GetShortTemplateName(LambdaExpression expr) {
			return Regex.Replace(DevExpress.Web.Internal.LayoutBuilder.BuilderBase.GetName(expr), "[a-z]", "");
		}

		/// <summary>
		/// Pairs a template container with its key. Template info is built once on first request
		/// and cached, so later changes to the container are not reflected.
		/// </summary>
		protected class ContainerMetadata {
			IDictionary templateInfo;

			protected TemplateContainerBase Container { get; private set; }

			protected bool HasContent { get; private set; }

			public string UniqueKey { get; private set; }

			public ContainerMetadata(TemplateContainerBase container, string uniqueKey) {
				this.Container = container;
				this.UniqueKey = uniqueKey;
			}

			public bool HasTemplateInfo() {
				return GetTemplateInfo().Keys.Count > 0;
			}

			public IDictionary GetTemplateInfo() {
				if(templateInfo == null) {
					templateInfo = new Dictionary<string, object>();
					AddTemplateInfoProperties(templateInfo);
				}
				return templateInfo;
			}

			/// <summary>
			/// Data-binds and renders the container only when Initialize received a template.
			/// </summary>
			protected virtual void AddTemplateInfoProperties(IDictionary result) {
				if(HasContent) {
					Container.DataBind();
					result.Add("content", RenderUtils.GetRenderResult(Container));
				}
			}

			public virtual void Initialize(BootstrapSchedulerTemplateHolder holder, ITemplate template, string templateName) {
				// The assignment records whether a template exists. The control id joins holder
				// ID, short name and key, so holder "s", name "DHT" and key "r5_i0_2" give
				// "s_DHT_r5_i0_2". The container joins the hierarchy before the template is
				// instantiated into it.
				if(HasContent = template != null) {
					Container.AddToHierarchy(holder.Container, holder.ID + "_" + templateName + "_" + UniqueKey);
					template.InstantiateIn(Container);
				}
			}

			public virtual void EnsureJsonRelatedData() {
			}
		}

		/// <summary>
		/// Adds the time cell's class, extra attributes and existing cell HTML to the template
		/// info, after letting the scheduler's cell-prepared event modify the cell.
		/// </summary>
		protected class HtmlTimeCellMetadata : ContainerMetadata {
			protected string ClassName { get; private set; }
			
			protected string ContentHTML { get; private set; }
			
			protected IDictionary Attributes { get; private set; }
			
			protected IWebTimeCell Cell { get; private set; }
			
			protected System.Web.UI.WebControls.TableCell ContentCell { get { return Cell.ContentCell; } }
			
			protected BootstrapSchedulerTemplateHolder Holder { get; private set; }

			public HtmlTimeCellMetadata(IWebTimeCell cell, TemplateContainerBase container, string uniqueKey)
				: base(container, uniqueKey) {
				Cell = cell;
				// Starts empty so AddTemplateInfoProperties can test Count even if
				// EnsureJsonRelatedData never ran.
				Attributes = new Dictionary<string, string>();
			}

			protected override void AddTemplateInfoProperties(IDictionary result) {
				base.AddTemplateInfoProperties(result);
				if(!String.IsNullOrEmpty(ClassName))
					result.Add("className", ClassName);
				if(Attributes.Keys.Count > 0)
					result.Add("attributes", Attributes);
				// Cell HTML is used only when there is no template, so rendered template content
				// keeps priority.
				if(!HasContent && !String.IsNullOrEmpty(ContentHTML))
					result.Add("content", ContentHTML);
			}

			public override void Initialize(BootstrapSchedulerTemplateHolder holder, ITemplate template, string templateName) {
				Holder = holder;
				base.Initialize(holder, template, templateName);
			}

			/// <summary>
			/// Needs Initialize to have run first, since Holder is set there. The event fires
			/// before the cell's class, attributes and children are read, so handler changes are
			/// captured.
			/// </summary>
			public override void EnsureJsonRelatedData() {
				Holder.Scheduler.RaiseHtmlTimeCellPrepared(ContentCell, Cell, Holder.Scheduler.ActiveView);
				ClassName = ContentCell.CssClass;
				if(ContentCell.Attributes.Count > 0) {
					// The keys are copied to an array and then filtered; id, style and class are
					// excluded.
					string[] keys = new string[ContentCell.Attributes.Keys.Count];
					ContentCell.Attributes.Keys.CopyTo(keys, 0);
					Attributes = keys.Where(x => x != "id" && x != "style" && x != "class").ToDictionary(x => x, x => ContentCell.Attributes[x]);
				}
				if(!HasContent && ContentCell.HasControls())
					ContentHTML = RenderUtils.GetControlChildrenRenderResult(ContentCell);
			}

			class CellTemplate : ITemplate {
				protected Control ContentSource { get; private set; }

				public CellTemplate(Control control) {
					this.ContentSource = control;
				}

				/// <summary>
				/// Always takes index 0, because adding a control to another container removes it
				/// from its previous parent, which shrinks ContentSource.Controls.
				/// </summary>
				public void InstantiateIn(Control container) {
					while(ContentSource.HasControls())
						container.Controls.Add(ContentSource.Controls[0]);
				}
			}
		}
	}
}
