/*
 * Declares six client-side event handler properties for UI widget controls and registers their
 * names with the ClientSideEvents base. Each property stores its handler script string through the
 * inherited GetEventHandler and SetEventHandler, under a name constant. AddEventNames appends the
 * same six constants after the base names, so the base's list of event names includes them.
 */
using DevExpress.Web;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI.HtmlControls;
using System.Web;
using System.Web.UI;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapUIWidgetClientSideEventsBase : ClientSideEvents {
		/// <summary>
		/// Each constant serves as that event's key, its Description text and its entry in
		/// AddEventNames. Because they are internal, other classes in the assembly can use them
		/// too.
		/// </summary>
		internal const string DisposingEventName = "Disposing";
		internal const string DrawnEventName = "Drawn";
		internal const string IncidentOccurredEventName = "IncidentOccurred";
		internal const string ExportedEventName = "Exported";
		internal const string ExportingEventName = "Exporting";
		internal const string FileSavingEventName = "FileSaving";
		public BootstrapUIWidgetClientSideEventsBase() : base() { }
		/// <summary>
		/// The Editor attribute names the designer type as a string, so that type is resolved only
		/// when a designer loads it. DefaultValue("") means a handler left empty is not serialized.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, " + AssemblyInfo.SRAssemblyWebControlsDesignFull, typeof(System.Drawing.Design.UITypeEditor)),
		Description(DisposingEventName)
		]
		public string Disposing {
			// The getter and setter use the same constant, so renaming the constant changes the
			// key, the description and the registered name together.
			get { return GetEventHandler(DisposingEventName); }
			set { SetEventHandler(DisposingEventName, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, " + AssemblyInfo.SRAssemblyWebControlsDesignFull, typeof(System.Drawing.Design.UITypeEditor)),
		Description(DrawnEventName)
		]
		public string Drawn {
			get { return GetEventHandler(DrawnEventName); }
			set { SetEventHandler(DrawnEventName, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, " + AssemblyInfo.SRAssemblyWebControlsDesignFull, typeof(System.Drawing.Design.UITypeEditor)),
		Description(IncidentOccurredEventName)
		]
		public string IncidentOccurred {
			get { return GetEventHandler(IncidentOccurredEventName); }
			set { SetEventHandler(IncidentOccurredEventName, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, " + AssemblyInfo.SRAssemblyWebControlsDesignFull, typeof(System.Drawing.Design.UITypeEditor)),
		Description(ExportedEventName)
		]
		public string Exported {
			get { return GetEventHandler(ExportedEventName); }
			set { SetEventHandler(ExportedEventName, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, " + AssemblyInfo.SRAssemblyWebControlsDesignFull, typeof(System.Drawing.Design.UITypeEditor)),
		Description(ExportingEventName)
		]
		public string Exporting {
			get { return GetEventHandler(ExportingEventName); }
			set { SetEventHandler(ExportingEventName, value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, " + AssemblyInfo.SRAssemblyWebControlsDesignFull, typeof(System.Drawing.Design.UITypeEditor)),
		Description(FileSavingEventName)
		]
		public string FileSaving {
			get { return GetEventHandler(FileSavingEventName); }
			set { SetEventHandler(FileSavingEventName, value); }
		}
		protected override void AddEventNames(List<string> names) {
			// The base names go first. The six names below are then appended in the order the
			// properties are declared, with no duplicate check.
			base.AddEventNames(names);
			names.Add(DisposingEventName);
			names.Add(DrawnEventName);
			names.Add(IncidentOccurredEventName);
			names.Add(ExportedEventName);
			names.Add(ExportingEventName);
			names.Add(FileSavingEventName);
		}
	}
}
