/*
 * Supplies the time-section settings of a Bootstrap date editor. It requires a
 * BootstrapDateEditProperties owner, overrides CreateTimeEditProperties so the nested time editor
 * uses BootstrapDateEditTimeEditProperties, and exposes that object through a typed property. The
 * adaptive flag, the clock hand flags, the clock images and the cell styles still forward to the
 * base but are hidden from the designer and IntelliSense.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Web;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using System.ComponentModel;
	using DevExpress.Web;
    using System.Security.Permissions;

	[AspNetHostingPermissionAttribute(SecurityAction.InheritanceDemand, Level = AspNetHostingPermissionLevel.Minimal)]
	[AspNetHostingPermissionAttribute(SecurityAction.Demand, Level = AspNetHostingPermissionLevel.Minimal)]
	public class BootstrapDateEditTimeSectionProperties : DateEditTimeSectionProperties {
		/// <summary>
		/// Taking BootstrapDateEditProperties rather than a general owner type limits this section
		/// to Bootstrap date editors.
		/// </summary>
		public BootstrapDateEditTimeSectionProperties(BootstrapDateEditProperties owner)
			: base(owner) {
		}
		/// <summary>
		/// The cast succeeds only when the base holds the object built by CreateTimeEditProperties
		/// below; any other type would throw InvalidCastException.
		/// </summary>
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		Description("Gets the time edit settings.")
		]
		public new BootstrapDateEditTimeEditProperties TimeEditProperties { get { return (BootstrapDateEditTimeEditProperties)base.TimeEditProperties; } }
		/// <summary>
		/// Hidden flags still read and write the base values, so code that sets them keeps working.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new bool Adaptive {
			get { return base.Adaptive; }
			set { base.Adaptive = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new bool ShowHourHand {
			get { return base.ShowHourHand; }
			set { base.ShowHourHand = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new bool ShowMinuteHand {
			get { return base.ShowMinuteHand; }
			set { base.ShowMinuteHand = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new bool ShowSecondHand {
			get { return base.ShowSecondHand; }
			set { base.ShowSecondHand = value; }
		}
		/// <summary>
		/// The clock image and cell style getters return the base objects unchanged; only their
		/// visibility in the designer and IntelliSense differs.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new ImageProperties ClockFaceImage { get { return base.ClockFaceImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new ImageProperties HourHandImage { get { return base.HourHandImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new ImageProperties MinuteHandImage { get { return base.MinuteHandImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new ImageProperties SecondHandImage { get { return base.SecondHandImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new DateEditTimeSectionCellStyle TimeEditCellStyle { get { return base.TimeEditCellStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new DateEditTimeSectionCellStyle ClockCellStyle { get { return base.ClockCellStyle; } }
		/// <summary>
		/// Uses the parameterless constructor, so the time-edit properties are built without an
		/// IPropertiesOwner, and the Owner they pass to validation settings comes from that
		/// constructor path.
		/// </summary>
		protected override DateEditTimeEditProperties CreateTimeEditProperties() {
			return new BootstrapDateEditTimeEditProperties();
		}
	}
}
