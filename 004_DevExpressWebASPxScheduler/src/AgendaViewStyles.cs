/*
 * Holds the Agenda View's appearance settings for an ASPxScheduler. The empty-cell style is
 * registered by name in the base class's style list and looked up through GetStyle. The
 * date-header and appointment-row style groups are built lazily on first read through virtual
 * factory methods that receive the owning scheduler. The scroll area height lives in view state.
 * CopyFrom copies the inherited styles first and then the agenda-specific ones. Several inherited
 * style properties are re-declared with attributes that hide them from the property browser,
 * IntelliSense and designer serialization.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal.XmlProcessor;
using DevExpress.Utils;
using DevExpress.Web.Internal;
namespace DevExpress.Web.ASPxScheduler {
	#region AgendaViewStyles
	public class AgendaViewStyles : ASPxSchedulerStylesBase {
		/// <summary>
		/// This one key is shared by PopulateStyleInfoList (registration), the EmptyCell getter
		/// (GetStyle lookup) and GetDefaultEmptyCellStyle (CreateStyleByName). Renaming it here
		/// keeps all three consistent.
		/// </summary>
		public const string EmptyCellStyleName = "EmptyCell";
		/// <summary>
		/// Each style-group field stays null until its property is first read. Code inside the
		/// class should go through the properties rather than the fields, or it may see null.
		/// </summary>
		protected AgendaVerticalDateHeaderStyles verticalHeaderStyles;
		protected AgendaHorizontalDateHeaderStyles horizontalHeaderStyles;
		protected AgendaTodayVerticalDateHeaderStyles todayVerticalHeaderStyles;
		protected AgendaTodayHorizontalDateHeaderStyles todayHorizontalHeaderStyles;
		protected AgendaAppointmentStyles appointmentStyles;
		public AgendaViewStyles(ASPxScheduler scheduler)
			: base(scheduler) {
		}
		/// <summary>
		/// Hides the base Scheduler by casting base.Owner. The cast throws InvalidCastException if
		/// the owner is not an ASPxScheduler, and every lazy style factory below receives this
		/// value.
		/// </summary>
		protected new ASPxScheduler Scheduler { get { return (ASPxScheduler)base.Owner; } }
		[
		DescriptionAttribute("Specifies the height of the scroll container that encloses the Agenda View."),
	   AutoFormatEnable,
		NotifyParentProperty(true),
		DefaultValue(typeof(Unit), "")
		]
		public System.Web.UI.WebControls.Unit ScrollAreaHeight {
			// Getter and setter use the same view-state key and the same Unit.Empty default, so an
			// unset height reads back as Unit.Empty. Change the key or default in both places
			// together.
			get { return ViewStateUtils.GetUnitProperty(ReadOnlyViewState, "ScrollAreaHeight", Unit.Empty); }
			set { ViewStateUtils.SetUnitProperty(ViewState, "ScrollAreaHeight", Unit.Empty, value); }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		DescriptionAttribute("Gets the style settings defining the appearance of an empty layout cell."),
		NotifyParentProperty(true)
		]
		public AgendaEmptyCellStyle EmptyCell {
			// The cast succeeds because PopulateStyleInfoList registers a factory that returns
			// AgendaEmptyCellStyle under EmptyCellStyleName. A factory of a different type there
			// would make this getter throw.
			get { return (AgendaEmptyCellStyle)GetStyle(EmptyCellStyleName); }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		DescriptionAttribute("Gets the style settings defining the appearance of the date header."),
		NotifyParentProperty(true)
		]
		public AgendaVerticalDateHeaderStyles VerticalDateHeader {
			get {
				// On first access the group is created through the virtual factory, so a subclass
				// can supply a derived style type. Later reads return the same instance.
				if (verticalHeaderStyles == null)
					verticalHeaderStyles = CreateVerticalDateHeaderStyles(Scheduler);
				return verticalHeaderStyles;
			}
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		DescriptionAttribute("Gets the style settings defining the appearance of the horizontal date header."),
		NotifyParentProperty(true)
		]
		public AgendaHorizontalDateHeaderStyles HorizontalDateHeader {
			get {
				// Same lazy pattern as VerticalDateHeader, using CreateHorizontalDateHeaderStyles.
				if (horizontalHeaderStyles == null)
					horizontalHeaderStyles = CreateHorizontalDateHeaderStyles(Scheduler);
				return horizontalHeaderStyles;
			}
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		DescriptionAttribute("Gets the style settings defining the appearance of the vertical date header that corresponds to today's date."),
		NotifyParentProperty(true)
		]
		public AgendaTodayVerticalDateHeaderStyles TodayVerticalDateHeader {
			get {
				// Same lazy pattern, using CreateTodayVerticalDateHeaderStyles.
				if (todayVerticalHeaderStyles == null)
					todayVerticalHeaderStyles = CreateTodayVerticalDateHeaderStyles(Scheduler);
				return todayVerticalHeaderStyles;
			}
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		DescriptionAttribute("Gets the style settings defining the appearance of the horizontal date header that corresponds to today's date."),
		NotifyParentProperty(true)
		]
		public AgendaTodayHorizontalDateHeaderStyles TodayHorizontalDateHeader {
			get {
				// Same lazy pattern, using CreateTodayHorizontalDateHeaderStyles.
				if (todayHorizontalHeaderStyles == null)
					todayHorizontalHeaderStyles = CreateTodayHorizontalDateHeaderStyles(Scheduler);
				return todayHorizontalHeaderStyles;
			}
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		DescriptionAttribute("Gets the style settings defining the appearance of an appointment row."),
		NotifyParentProperty(true)
		]
		public AgendaAppointmentStyles AppointmentRow {
			get {
				// Same lazy pattern, using CreateAppointmentStyles.
				if (appointmentStyles == null)
					appointmentStyles = CreateAppointmentStyles(Scheduler);
				return appointmentStyles;
			}
		}
		#region Obsolete
		/// <summary>
		/// Each re-declaration here returns the base value unchanged. The attributes hide it from
		/// the property grid, IntelliSense and designer serialization, and AutoFormatDisable leaves
		/// it out of auto-format.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new HeaderStyle DateHeader { get { return base.DateHeader; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new HeaderStyle AlternateDateHeader { get { return base.AlternateDateHeader; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new HeaderStyle DayHeader { get { return base.DayHeader; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new HorizontalResourceHeaderStyle HorizontalResourceHeader { get { return base.HorizontalResourceHeader; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new VerticalResourceHeaderStyle VerticalResourceHeader { get { return base.VerticalResourceHeader; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new AppointmentStyle Appointment { get { return base.Appointment; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new AppointmentInnerBordersStyle AppointmentInnerBorders { get { return base.AppointmentInnerBorders; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new MoreButtonStyle MoreButton { get { return base.MoreButton; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new RightTopCornerStyle RightTopCorner { get { return base.RightTopCorner; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new LeftTopCornerStyle LeftTopCorner { get { return base.LeftTopCorner; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new GroupSeparatorStyle GroupSeparatorHorizontal { get { return base.GroupSeparatorHorizontal; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new GroupSeparatorStyle GroupSeparatorVertical { get { return base.GroupSeparatorVertical; } }
		#endregion
		/// <summary>
		/// Base styles are copied first. The agenda-specific part runs only when the source is an
		/// AgendaViewStyles; for any other StylesBase, only the inherited styles are copied.
		/// </summary>
		public override void CopyFrom(StylesBase source) {
			base.CopyFrom(source);
			AgendaViewStyles agendaViewStyles = source as AgendaViewStyles;
			if (agendaViewStyles != null) {
				// Reading these properties on both this object and the source creates any style
				// group that does not exist yet, so after a copy both sides hold all five groups.
				EmptyCell.CopyFrom(agendaViewStyles.EmptyCell);
				AppointmentRow.CopyFrom(agendaViewStyles.AppointmentRow);
				VerticalDateHeader.CopyFrom(agendaViewStyles.VerticalDateHeader);
				HorizontalDateHeader.CopyFrom(agendaViewStyles.HorizontalDateHeader);
				TodayVerticalDateHeader.CopyFrom(agendaViewStyles.TodayVerticalDateHeader);
				TodayHorizontalDateHeader.CopyFrom(agendaViewStyles.TodayHorizontalDateHeader);
				// Assigned through the property setter, so the value is written into this object's
				// view state under the same key the getter reads.
				ScrollAreaHeight = agendaViewStyles.ScrollAreaHeight;
			}
		}
		/// <summary>
		/// This and the following factories are the only places the lazy getters construct style
		/// groups. Override them to substitute derived types.
		/// </summary>
		protected virtual AgendaVerticalDateHeaderStyles CreateVerticalDateHeaderStyles(ASPxScheduler scheduler) {
			return new AgendaVerticalDateHeaderStyles(scheduler);
		}
		protected virtual AgendaHorizontalDateHeaderStyles CreateHorizontalDateHeaderStyles(ASPxScheduler scheduler) {
			return new AgendaHorizontalDateHeaderStyles(scheduler);
		}
		protected virtual AgendaTodayVerticalDateHeaderStyles CreateTodayVerticalDateHeaderStyles(ASPxScheduler scheduler) {
			return new AgendaTodayVerticalDateHeaderStyles(scheduler);
		}
		protected virtual AgendaTodayHorizontalDateHeaderStyles CreateTodayHorizontalDateHeaderStyles(ASPxScheduler scheduler) {
			return new AgendaTodayHorizontalDateHeaderStyles(scheduler);
		}
		protected virtual AgendaAppointmentStyles CreateAppointmentStyles(ASPxScheduler scheduler) {
			return new AgendaAppointmentStyles(scheduler);
		}
		/// <summary>
		/// The base list is populated first so the inherited styles stay registered. EmptyCell is
		/// then added with a factory that creates a new AgendaEmptyCellStyle whenever the named
		/// style is built.
		/// </summary>
		protected override void PopulateStyleInfoList(List<StyleInfo> list) {
			base.PopulateStyleInfoList(list);
			list.Add(new StyleInfo(EmptyCellStyleName,
				() => { return new AgendaEmptyCellStyle(); }
			));
		}
		/// <summary>
		/// Returns a new AgendaEmptyCellStyle filled by CopyFrom from the style that
		/// CreateStyleByName builds for the EmptyCell key. The result is a separate object from the
		/// one the EmptyCell property returns, so changing it does not alter that instance.
		/// </summary>
		protected internal virtual AgendaEmptyCellStyle GetDefaultEmptyCellStyle() {
			AgendaEmptyCellStyle emptyCellStyle = new AgendaEmptyCellStyle();
			emptyCellStyle.CopyFrom(CreateStyleByName(EmptyCellStyleName));
			return emptyCellStyle;
		}
	}
	#endregion
}
