/*
 * Describes, for the web scheduler, which data-source fields supply each appointment property.
 * Most members only re-expose base mapping properties with designer attributes; the values are
 * still stored by the base class. Percent complete is switched off: its property is hidden,
 * UsePercentComplete is fixed false, and the token infos returned here register no
 * percent-complete entry. "OriginalOccurrenceEnd" gets a web-specific mapping, and "Id" is added
 * to the names a data source must map.
 */
namespace DevExpress.Web.ASPxScheduler {
	using System;
	using System.Collections.Generic;
	using System.Linq;
	using System.ComponentModel;
	using System.Drawing.Design;
	using DevExpress.XtraScheduler.Native;
	using DevExpress.XtraScheduler;
	using DevExpress.Services;
	using DevExpress.Utils;
	using DevExpress.Web.ASPxScheduler.Internal;
	using DevExpress.XtraScheduler.Services;
	using DevExpress.Web.Data;
	using Configuration = System.Configuration.Configuration;
	using DevExpress.XtraScheduler.Localization;
	#region ASPxAppointmentMappingInfo
	/// <summary>
	/// The editor is named by an assembly-qualified string, so the design assembly is resolved by
	/// name at design time rather than referenced when this code compiles.
	/// </summary>
	[
	Editor("DevExpress.Web.ASPxScheduler.Design.ASPxAppointmentMappingInfoTypeEditor,DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor))
	]
	public class ASPxAppointmentMappingInfo : AppointmentMappingInfo, IPrivateFieldOwner {
		#region IPrivateFieldOwner implementation
		/// <summary>
		/// The list starts empty and nothing in this class adds to it. It is reachable only through
		/// the explicit IPrivateFieldOwner member, which hands out this same instance, so callers
		/// change it in place.
		/// </summary>
		List<string> privateFields = new List<string>();
		List<string> IPrivateFieldOwner.PrivateFields { get { return privateFields; } }
		#endregion
		#region Properties
		#region PercentComplete
		/// <summary>
		/// The property is hidden from IntelliSense, the property grid and designer serialization.
		/// The getter and setter still pass through to the base, so code can set a value; whether
		/// it is used depends on UsePercentComplete below.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string PercentComplete {
			get { return base.PercentComplete; }
			set { base.PercentComplete = value; }
		}
		/// <summary>
		/// Always false, whatever PercentComplete holds.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		protected internal override bool UsePercentComplete { get { return false; } }
		#endregion
		#region Type
		/// <summary>
		/// This attribute set repeats on every mapped field below. The string-named TypeConverter
		/// offers schema fields at design time. DefaultValue("") means an empty field name counts
		/// as unset and is not written to markup. NotifyParentProperty marks the owning property
		/// changed when this one is edited. Localizable(false) keeps field names out of resource
		/// files.
		/// </summary>
		[
		TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
		Description("Gets or sets the data field to which an appointment's Appointment.Type property is bound."),
		NotifyParentProperty(true),
		Localizable(false), DefaultValue(""), AutoFormatDisable
		]
		public override string Type { get { return base.Type; } set { base.Type = value; } }
		#endregion
		#region AppointmentId
		/// <summary>
		/// The attributes are the same as on the other fields, only listed in a different order;
		/// storage stays in the base.
		/// </summary>
		[DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field, to which an appointment's unique identifier is bound.")]
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string AppointmentId { get { return base.AppointmentId; } set { base.AppointmentId = value;} }
		#endregion
		#region AllDay
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field which an appointment's Appointment.AllDay property is bound to.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string AllDay { get { return base.AllDay; } set { base.AllDay = value; } }
		#endregion
		#region Status
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.StatusId property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string Status { get { return base.Status; } set { base.Status = value; } }
		#endregion
		#region Label
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.LabelId property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string Label { get { return base.Label; } set { base.Label = value; } }
		#endregion
		#region Description
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.Description property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string Description { get { return base.Description; } set { base.Description = value; } }
		#endregion
		#region End
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.End property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string End { get { return base.End; } set { base.End = value; } }
		#endregion
		#region Location
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.Location property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string Location { get { return base.Location; } set { base.Location = value; } }
		#endregion
		#region RecurrenceInfo
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.RecurrenceInfo property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string RecurrenceInfo { get { return base.RecurrenceInfo; } set { base.RecurrenceInfo = value; } }
		#endregion
		#region ReminderInfo
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.Reminder property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string ReminderInfo { get { return base.ReminderInfo; } set { base.ReminderInfo = value; } }
		#endregion
		#region ResourceId
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.ResourceId property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string ResourceId { get { return base.ResourceId; } set { base.ResourceId = value; } }
		#endregion
		#region Start
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.Start property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string Start { get { return base.Start; } set { base.Start = value; } }
		#endregion
		#region Subject
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerAppointmentDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.Subject property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string Subject { get { return base.Subject; } set { base.Subject = value; } }
		#endregion
		#endregion
		/// <summary>
		/// Compares the name exactly, so case matters. "OriginalOccurrenceEnd" gets the web
		/// mapping, built with this info's DateTimeSavingMode. Any other name, for example "Start",
		/// is created by the base.
		/// </summary>
		protected internal override MappingBase CreateMapping(string mappingName) {
			if (mappingName == "OriginalOccurrenceEnd")
				return new ASPxAppointmentOriginalOccurrenceEndMapping(DateTimeSavingMode);
			else
				return base.CreateMapping(mappingName);
		}
		/// <summary>
		/// Copies the base names and then appends "Id", with no duplicate check. For example, a
		/// base result of ["Start", "End"] becomes ["Start", "End", "Id"]. If the base list already
		/// held "Id", it would appear twice.
		/// </summary>
		public override string[] GetRequiredMappingNames() {
			List<string> list = new List<string>();
			list.AddRange(base.GetRequiredMappingNames());
			list.Add("Id");
			return list.ToArray();
		}
		/// <summary>
		/// Each call returns a new instance. The web variant leaves out percent-complete tokens,
		/// which matches UsePercentComplete being false.
		/// </summary>
		protected internal override MappingsTokenInfos GetMappingsTokenInfos() {
			return new ASPxAppointmentMappingsTokenInfos();
		}
	}
	#endregion
}
