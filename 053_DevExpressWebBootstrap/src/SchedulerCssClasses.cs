/*
 * Defines two CSS-class holders for scheduler parts, the date navigator and a view's visible
 * interval. Each one adds its own key to the list of known keys and seeds that key with a fixed
 * system class name in the defaults. Both the Control property and the rendered control class go
 * through that key.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapSchedulerDateNavigatorCssClasses: BootstrapCalendarCssClasses {
		private const string SchedulerDateNavigatorSystemCssClass = "dxbs-sc-dn";
		private const string NavigatorKey = "Navigator";

		public BootstrapSchedulerDateNavigatorCssClasses(ASPxWebControl control)
			: base(control) {
		}

		#region Properties

		/// <summary>
		/// Unlike the calendar base, where Control aliases Calendar, here the root class is stored
		/// under NavigatorKey, and Calendar below stays a separate, independently settable value.
		/// </summary>
		[AutoFormatEnable, NotifyParentProperty(true), Localizable(false), DefaultValue("")]
		public override string Control {
			get { return GetCssClass(NavigatorKey); }
			set { SetCssClass(NavigatorKey, value); }
		}
		
		[AutoFormatEnable, NotifyParentProperty(true), Localizable(false), DefaultValue("")]
		public string Calendar {
			get { return base.Calendar; }
			set { base.Calendar = value; }
		}
		
		#region Hidden Properties

		/// <summary>
		/// These editor properties stay reachable in code but are hidden from the property grid,
		/// IntelliSense and designer serialization.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string Caption {
			get { return base.Caption; }
			set { base.Caption = value; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string IconClearButton {
			get { return base.IconClearButton; }
			set { base.IconClearButton = value; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string IconEllipsis {
			get { return base.IconEllipsis; }
			set { base.IconEllipsis = value; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string NullText {
			get { return base.NullText; }
			set { base.NullText = value; }
		}

		#endregion
		
		#endregion
		/// <summary>
		/// The base defaults are filled first; Dictionary.Add then throws if the base already used
		/// the Navigator key.
		/// </summary>
		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			cssClasses.Add(NavigatorKey, SchedulerDateNavigatorSystemCssClass);
		}
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string>() {
				NavigatorKey
			});
		}
		/// <summary>
		/// Reads the root class through NavigatorKey, the same key the Control property writes to.
		/// </summary>
		protected internal override string GetControlCssClassForRender() {
			return GetCssClassForRender(NavigatorKey, true, true);
		}
	}

	public class BootstrapSchedulerViewVisibleIntervalCssClasses : BootstrapCssClasses {
		private const string SchedulerViewVisibleIntervalSystemCssClass = "dxbs-sc-vi";
		private const string VisibleIntervalKey = "VisibleInterval";

		public BootstrapSchedulerViewVisibleIntervalCssClasses(ASPxWebControl control)
			: base(control) {
		}

		#region Properties

		[AutoFormatEnable, NotifyParentProperty(true), Localizable(false), DefaultValue("")]
		public override string Control {
			get { return GetCssClass(VisibleIntervalKey); }
			set { SetCssClass(VisibleIntervalKey, value); }
		}

		#endregion
		/// <summary>
		/// Same pattern as the navigator: base defaults first, then the VisibleInterval key with
		/// its system class; a duplicate key would make Add throw.
		/// </summary>
		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			cssClasses.Add(VisibleIntervalKey, SchedulerViewVisibleIntervalSystemCssClass);
		}
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string>() {
				VisibleIntervalKey
			});
		}
		/// <summary>
		/// Renders the class stored under VisibleIntervalKey, the slot the Control property reads
		/// and writes.
		/// </summary>
		protected internal override string GetControlCssClassForRender() {
			return GetCssClassForRender(VisibleIntervalKey, true, true);
		}
	}
}
