/*
 * Describes, for the web scheduler, which data-source fields supply each resource property.
 * ResourceId has no storage of its own: it is an alias for Id. Id and ParentId are hidden from the
 * designer, so the id field name is edited and serialized under ResourceId. SRId returns
 * "ResourceId", and CreateMapping sends that name to GetResourceIdMapping, whose
 * ASPxResourceIdMapping also reports "ResourceId" as its name. Parent ids are off: UseParentId is
 * fixed false, and the token infos register no parent-id entry.
 */
namespace DevExpress.Web.ASPxScheduler {
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Drawing;
	using System.Drawing.Design;
	using DevExpress.XtraScheduler.Native;
	using DevExpress.XtraScheduler;
	using DevExpress.Web.ASPxScheduler.Internal;
	using DevExpress.XtraScheduler.Services;
	using DevExpress.Web.Data;
	using DevExpress.XtraScheduler.Localization;
	using DevExpress.Web.Internal;
	using DevExpress.Utils;
	#region ASPxResourceMappingInfo
	[
	Editor("DevExpress.Web.ASPxScheduler.Design.ASPxResourceMappingInfoTypeEditor,DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor))
	]
	public class ASPxResourceMappingInfo : ResourceMappingInfo, IPrivateFieldOwner {
		#region IPrivateFieldOwner implementation
		List<string> privateFields = new List<string>();
		List<string> IPrivateFieldOwner.PrivateFields { get { return privateFields; } }
		#endregion
		#region Properties
		/// <summary>
		/// Fixed false. ParentId is still stored by the base but is hidden below, and no parent-id
		/// tokens are registered.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		protected internal override bool UseParentId { get { return false; } }
		/// <summary>
		/// CreateMapping compares requested names against this value. The id mapping is therefore
		/// requested as "ResourceId", replacing whatever name the base would supply.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		protected internal override string SRId { get { return "ResourceId"; } }
		#region ResourceId
		/// <summary>
		/// Get and set forward to Id. For example, setting ResourceId to "RoomID" makes Id return
		/// "RoomID" too. The property is declared virtual, not override, so it is a new member of
		/// this class.
		/// </summary>
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerResourceDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which an appointment's Appointment.ResourceId property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public virtual string ResourceId { get { return Id; } set { Id = value; } }
		#endregion
		#region Id
		/// <summary>
		/// DesignerSerializationVisibility.Hidden stops the designer from writing Id. The value
		/// reaches markup through ResourceId, which carries no such attribute.
		/// </summary>
		[DefaultValue(""), AutoFormatDisable, TypeConverter("DevExpress.XtraScheduler.Design.ResourceColumnNameConverter,DevExpress.XtraScheduler.v18.1.Core")]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string Id { get { return base.Id; } set { base.Id = value; } }
		#endregion
		#region Caption
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerResourceDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field which a resource's Resource.Caption property is bound to.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string Caption { get { return base.Caption; } set { base.Caption = value; } }
		#endregion
		#region Color
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerResourceDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which a resource's color property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string Color { get { return base.Color; } set { base.Color = value; } }
		#endregion
		#region Image
		[TypeConverter("DevExpress.Web.ASPxScheduler.Design.ASPxSchedulerResourceDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), DefaultValue(""), AutoFormatDisable, Description("Gets or sets the data field to which a resource's Resource.ImageBytes property is bound.")]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string Image { get { return base.Image; } set { base.Image = value; } }
		#endregion
		/// <summary>
		/// Hidden and not serialized in the same way as Id, consistent with UseParentId being
		/// false.
		/// </summary>
		[DefaultValue(""), AutoFormatDisable]
		[TypeConverter("DevExpress.XtraScheduler.Design.ResourceColumnNameConverter,DevExpress.XtraScheduler.v18.1.Core")]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public override string ParentId { get { return base.ParentId; } set { base.ParentId = value; } }
		#endregion
		/// <summary>
		/// Returns a new ASPxResourceIdMapping on every call. CreateMapping uses this when it is
		/// asked for the SRId name.
		/// </summary>
		protected internal override ResourceIdMapping GetResourceIdMapping() {
			return new ASPxResourceIdMapping();
		}
		protected internal override MappingsTokenInfos GetMappingsTokenInfos() {
			return new ASPxResourceMappingsTokenInfos();
		}
		/// <summary>
		/// A name equal to SRId ("ResourceId") gets the web id mapping. Any other name, such as
		/// "Caption", falls to the base.
		/// </summary>
		protected internal override MappingBase CreateMapping(string mappingName) {
			if (mappingName == this.SRId)
				return GetResourceIdMapping();
			else
				return base.CreateMapping(mappingName);
		}
	}
	#endregion
}
