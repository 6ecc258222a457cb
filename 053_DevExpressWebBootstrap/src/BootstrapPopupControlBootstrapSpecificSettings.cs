/*
 * Holds the popup control's Bootstrap sizing setting and copies it between settings objects.
 */
using DevExpress.Web;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapPopupControlBootstrapSpecificSettings : PropertiesBase {
		public BootstrapPopupControlBootstrapSpecificSettings(ASPxWebControl owner) : base(owner) {
		}
		[
		NotifyParentProperty(true), Category("Appearance"), AutoFormatEnable,
		DefaultValue(BootstrapSizing.NotSet), Description("Specifies the sizing mode of the Popup Control's elements.")
		]
		public virtual BootstrapSizing Sizing {
			// Reads the stored value, which falls back to NotSet when nothing has been set.
			get { return (BootstrapSizing)GetEnumProperty("Sizing", BootstrapSizing.NotSet); }
			set {
				// Stores the value, then Changed runs so the owner is told of the new sizing.
				SetEnumProperty("Sizing", BootstrapSizing.NotSet, value);
				Changed();
			}
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			// Sizing is copied only when the source is a settings object of this kind; any other
			// source gets just the base copy.
			BootstrapPopupControlBootstrapSpecificSettings src = source as BootstrapPopupControlBootstrapSpecificSettings;
			if(src != null) {
				Sizing = src.Sizing;
			}
		}
	}
}
