/*
 * Holds settings that only the Bootstrap grid uses; for now that is Sizing, kept in the property
 * bag with NotSet as the default and copied by Assign.
 */
namespace DevExpress.Web.Bootstrap {
	using System.ComponentModel;
	using DevExpress.Web.Internal;

	public class BootstrapGridBootstrapSpecificSettings : PropertiesBase{
		public BootstrapGridBootstrapSpecificSettings(ASPxWebControl owner) : base(owner) { }

		[AutoFormatEnable, NotifyParentPropertyAttribute(true)]
		[DefaultValue(BootstrapSizing.NotSet)]
		[DescriptionAttribute("Specifies the sizing mode of the Grid View elements.")]
		public virtual BootstrapSizing Sizing {
			get { return (BootstrapSizing)GetEnumProperty("Sizing", BootstrapSizing.NotSet); }
			set { SetEnumProperty("Sizing", BootstrapSizing.NotSet, value); }
		}

		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapGridBootstrapSpecificSettings src = source as BootstrapGridBootstrapSpecificSettings;
			// Sizing is copied only from a source of this type; other sources contribute only base
			// state.
			if(src != null) Sizing = src.Sizing;
		}
	}
}
