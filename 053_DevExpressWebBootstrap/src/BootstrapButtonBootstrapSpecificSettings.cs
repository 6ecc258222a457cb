/*
 * Keeps a button's Bootstrap sizing and render style in the owner's property store, notifies the
 * owner on each set, and copies both values from another instance in Assign.
 */
namespace DevExpress.Web.Bootstrap {
	using System.ComponentModel;

	public class BootstrapButtonBootstrapSpecificSettings : PropertiesBase {
		public BootstrapButtonBootstrapSpecificSettings(ASPxWebControl owner)
			: base(owner) {
		}

		[
		Description("Specifies the sizing mode of the Button elements."),
		DefaultValue(BootstrapSizing.NotSet),
		NotifyParentProperty(true),
		Category("Appearance"),
		AutoFormatEnable
		]
		public virtual BootstrapSizing Sizing {
			get {
				// When nothing has been stored this returns NotSet, the same value the
				// DefaultValue attribute declares.
				return (BootstrapSizing)GetEnumProperty("Sizing", BootstrapSizing.NotSet);
			}
			set {
				SetEnumProperty("Sizing", BootstrapSizing.NotSet, value);
				// Changed is called unconditionally after the store, so every assignment notifies
				// the owner.
				Changed();
			}
		}

		[
		Description("Specifies a specific Bootstrap style that can be applied to the control."),
		NotifyParentProperty(true),
		Category("Appearance"),
		AutoFormatEnable,
		DefaultValue(BootstrapRenderOption.Default)
		]
		public BootstrapRenderOption RenderOption {
			get {
				return (BootstrapRenderOption)GetEnumProperty("RenderOption", BootstrapRenderOption.Default);
			}
			set {
				SetEnumProperty("RenderOption", BootstrapRenderOption.Default, value);
				Changed();
			}
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			// The as-cast yields null for any other PropertiesBase subtype; only the base state is
			// then copied, and Sizing and RenderOption keep their current values.
			BootstrapButtonBootstrapSpecificSettings spinEditProperties = source as BootstrapButtonBootstrapSpecificSettings;
			if(spinEditProperties != null) {
				Sizing = spinEditProperties.Sizing;
				RenderOption = spinEditProperties.RenderOption;
			}
		}
	}
}
