/*
 * Holds seven named cell styles for agenda appointment rows and builds default versions of them.
 * PopulateStyleInfoList registers each style name with a factory. The typed properties later fetch
 * a style through GetStyle by that same name and cast the result. The GetDefault methods work
 * separately: each creates a fresh AgendaAppointmentCellStyle and copies into it the style that
 * CreateStyleByName returns for a given name. Because the constants are both the registration keys
 * and the lookup keys, renaming one in only one place would break the link between a property and
 * its registered style.
 */
using System.Collections.Generic;
using System.Web.UI;
using System.ComponentModel;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
namespace DevExpress.Web.ASPxScheduler {
	public class AgendaAppointmentStyles : AgendaStylesBase {
		/// <summary>
		/// Each constant is used as a key twice: once in PopulateStyleInfoList and once in the
		/// matching property getter.
		/// </summary>
		public const string StatusCellStyleName = "StatusCell";
		public const string StartArrowIconCellStyleName = "StartArrowIconCell";
		public const string TimeCellStyleName = "TimeCell";
		public const string EndArrowIconCellStyleName = "EndArrowIconCell";
		public const string IconCellStyleName = "IconCell";
		public const string MainContentCellStyleName = "MainContentCell";
		public const string ResourceCellStyleName = "ResourceCell";
		/// <summary>
		/// The owner is passed straight to the base class; this constructor adds no state of its
		/// own.
		/// </summary>
		public AgendaAppointmentStyles(ISkinOwner owner) : base(owner) { }
		[PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
	Description("Gets the style settings defining the appearance of a status cell.")
		]
		public AgendaAppointmentCellStyle StatusCell { get { return (AgendaAppointmentCellStyle)GetStyle(StatusCellStyleName); } }
		[PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
	Description("Gets the style settings defining the appearance of a cell displaying the appointment start arrow icon.")
		]
		public AgendaAppointmentCellStyle StartArrowIconCell { get { return (AgendaAppointmentCellStyle)GetStyle(StartArrowIconCellStyleName); } }
		[PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
	Description("Gets the style settings defining the appearance of a time cell.")
		]
		public AgendaAppointmentCellStyle TimeCell { get { return (AgendaAppointmentCellStyle)GetStyle(TimeCellStyleName); } }
		[PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
	Description("Gets the style settings defining the appearance of a cell displaying the appointment end arrow icon.")
		]
		public AgendaAppointmentCellStyle EndArrowIconCell { get { return (AgendaAppointmentCellStyle)GetStyle(EndArrowIconCellStyleName); } }
		[PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
	Description("Gets the style settings defining the appearance of a cell displaying appointment icons.")
		]
		public AgendaAppointmentCellStyle IconCell { get { return (AgendaAppointmentCellStyle)GetStyle(IconCellStyleName); } }
		[PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
	Description("Gets the style settings defining the appearance of a cell displaying an appointment's main content.")
		]
		public AgendaAppointmentCellStyle MainContentCell { get { return (AgendaAppointmentCellStyle)GetStyle(MainContentCellStyleName); } }
		[PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
	Description("Gets the style settings defining the appearance of a resource cell.")
		]
		public AgendaAppointmentCellStyle ResourceCell { get { return (AgendaAppointmentCellStyle)GetStyle(ResourceCellStyleName); } }
		/// <summary>
		/// Registers every style this class exposes as a property, pairing each name with a factory
		/// that creates an AgendaAppointmentCellStyle.
		/// </summary>
		protected override void PopulateStyleInfoList(List<StyleInfo> list) {
			// The base call comes first so the styles registered by AgendaStylesBase stay in the
			// list alongside the seven added here.
			base.PopulateStyleInfoList(list);
			list.Add(new StyleInfo(StatusCellStyleName, delegate() { return new AgendaAppointmentCellStyle(); }));
			list.Add(new StyleInfo(StartArrowIconCellStyleName, delegate() { return new AgendaAppointmentCellStyle(); }));
			list.Add(new StyleInfo(TimeCellStyleName, delegate() { return new AgendaAppointmentCellStyle(); }));
			list.Add(new StyleInfo(EndArrowIconCellStyleName, delegate() { return new AgendaAppointmentCellStyle(); }));
			list.Add(new StyleInfo(IconCellStyleName, delegate() { return new AgendaAppointmentCellStyle(); }));
			list.Add(new StyleInfo(MainContentCellStyleName, delegate() { return new AgendaAppointmentCellStyle(); }));
			list.Add(new StyleInfo(ResourceCellStyleName, delegate() { return new AgendaAppointmentCellStyle(); }));
		}
		/// <summary>
		/// Returns a new AgendaAppointmentCellStyle on every call, filled by CopyFrom from the
		/// style that CreateStyleByName builds for "AppointmentStatusCellStyle". The next five
		/// methods follow the same pattern, each with its own name.
		/// </summary>
		protected internal virtual AgendaAppointmentCellStyle GetDefaultAppointmentStatusCellStyle() {
			AgendaAppointmentCellStyle style = new AgendaAppointmentCellStyle();
			// This name is a separate string literal, not StatusCellStyleName, so changing the
			// constant does not change which default style is copied.
			style.CopyFrom(CreateStyleByName("AppointmentStatusCellStyle"));
			return style;
		}
		protected internal virtual AgendaAppointmentCellStyle GetDefaultAppointmentStartArrowIconCellStyle() {
			AgendaAppointmentCellStyle style = new AgendaAppointmentCellStyle();
			style.CopyFrom(CreateStyleByName("AppointmentStartArrowIconCellStyle"));
			return style;
		}
		protected internal virtual AgendaAppointmentCellStyle GetDefaultAppointmentTimeCellStyle() {
			AgendaAppointmentCellStyle style = new AgendaAppointmentCellStyle();
			style.CopyFrom(CreateStyleByName("AppointmentTimeCellStyle"));
			return style;
		}
		protected internal virtual AgendaAppointmentCellStyle GetDefaultAppointmentEndArrowIconCellStyle() {
			AgendaAppointmentCellStyle style = new AgendaAppointmentCellStyle();
			style.CopyFrom(CreateStyleByName("AppointmentEndArrowIconCellStyle"));
			return style;
		}
		protected internal virtual AgendaAppointmentCellStyle GetDefaultAppointmentIconCellStyle() {
			AgendaAppointmentCellStyle style = new AgendaAppointmentCellStyle();
			style.CopyFrom(CreateStyleByName("AppointmentIconCellStyle"));
			return style;
		}
		protected internal virtual AgendaAppointmentCellStyle GetDefaultAppointmentMainContentCellStyle() {
			AgendaAppointmentCellStyle style = new AgendaAppointmentCellStyle();
			style.CopyFrom(CreateStyleByName("AppointmentMainContentCellStyle"));
			return style;
		}
		/// <summary>
		/// Unlike the five methods above, this one passes the ResourceCellStyleName constant
		/// ("ResourceCell") to CreateStyleByName rather than an "Appointment…CellStyle" literal.
		/// Renaming that constant therefore also changes which default style is copied here.
		/// </summary>
		protected internal virtual AgendaAppointmentCellStyle GetDefaultResourceCellStyle() {
			AgendaAppointmentCellStyle style = new AgendaAppointmentCellStyle();
			style.CopyFrom(CreateStyleByName(ResourceCellStyleName));
			return style;
		}
	}
}
