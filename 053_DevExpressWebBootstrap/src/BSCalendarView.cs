/*
 * Renders one calendar view as a div panel. The panel holds an optional header, a panel body
 * wrapping the month grid and, when advanced fast navigation is on, a hidden container for the
 * fast-navigation control. CreateControlHierarchy creates the children and PrepareControlHierarchy
 * styles them afterwards. ClearControlFields drops the child references so a rebuilt hierarchy
 * does not reuse controls from an earlier build.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BSCalendarView : ASPxInternalWebControl {
		protected CalendarViewInfo ViewInfo { get; private set; }
		public BSCalendarView(CalendarViewInfo viewInfo) {
			ViewInfo = viewInfo;
		}
		/// <summary>
		/// Casts the view's calendar to BootstrapCalendar, so the view must belong to one.
		/// </summary>
		protected BootstrapCalendar Calendar {
			get { return (BootstrapCalendar)ViewInfo.Calendar; }
 		}
		protected BSCalendarHeader Header { get; set; }
		protected WebControl MonthGridContainer { get; set; }
		protected BSCalendarMonth MonthGrid { get; set; }
		protected WebControl FastNavigationContainer { get; set; }
		protected BSCalendarFastNav FastNavigation { get; set; }
		/// <summary>
		/// Fast navigation is built only when it is enabled and its display mode is Advanced.
		/// </summary>
		protected bool HasFastNavigation {
			get { return Calendar.IsFastNavEnabled() && Calendar.FastNavProperties.DisplayMode == FastNavigationDisplayMode.Advanced; }
		}

		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected override void ClearControlFields() {
			base.ClearControlFields();
			Header = null;
			MonthGrid = null;
			MonthGridContainer = null;
			FastNavigationContainer = null;
			FastNavigation = null;
		}

		/// <summary>
		/// The header comes first, then the month grid body, then the optional fast-navigation
		/// container, and this order is the render order.
		/// </summary>
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			if(Calendar.ShowHeader)
				CreateHeader();
			MonthGridContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			this.Controls.Add(MonthGridContainer);
			MonthGrid = new BSCalendarMonth(ViewInfo);
			MonthGridContainer.Controls.Add(MonthGrid);
			if(HasFastNavigation) {
				FastNavigationContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
				this.Controls.Add(FastNavigationContainer);
				FastNavigation = new BSCalendarFastNav(ViewInfo);
				FastNavigationContainer.Controls.Add(FastNavigation);
			}
		}
		private void CreateHeader() {
			Header = new BSCalendarHeader(ViewInfo);
			this.Controls.Add(Header);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			RenderUtils.AppendDefaultDXClassName(this, "calendar-view");
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Panel);
			// MonthGridContainer is assigned on every CreateControlHierarchy pass, so unlike
			// FastNavigationContainer it needs no null check here.
			BootstrapRenderUtils.SetRenderElement(MonthGridContainer, BootstrapRenderElement.PanelBody);
			if(FastNavigationContainer != null) {
				// The ID is "fnc", plus the view postfix in multi-view mode so each view's
				// container differs. The container is rendered in a hidden state.
				FastNavigationContainer.ID = "fnc" + (Calendar.IsMultiView() ? ViewInfo.GetIDPostfix() : string.Empty);
				BootstrapRenderUtils.SetRenderState(FastNavigationContainer, BootstrapRenderState.Hidden);
			}
		}
	}
}
