/*
 * Holds the Bootstrap-specific checkbox and radio option InlineMode, read by key with a default of
 * false. Assign copies the base settings first and copies InlineMode only when the source is of
 * this same type.
 */
using System.ComponentModel;
using DevExpress.Web.Bootstrap;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCheckboxAndRadioBootstrapSpecificSettings : PropertiesBase {
		public BootstrapCheckboxAndRadioBootstrapSpecificSettings(ASPxWebControl owner)
			: base(owner) {
		}
		[AutoFormatEnable, NotifyParentProperty(true), DefaultValue(false), Description("Specifies whether or not the checkbox or radio button should be displayed as an inline element."), Category("Appearance")]
		public bool InlineMode {
			get { return GetBoolProperty("InlineMode", false); }
			set { SetBoolProperty("InlineMode", false, value); }
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var src = source as BootstrapCheckboxAndRadioBootstrapSpecificSettings;
			if(src == null) return;
			InlineMode = src.InlineMode;
		}
	}
}
