/*
 * Popup edit-form adaptivity settings for the Bootstrap grid, whose mode defaults to Always
 * instead of the base default.
 */
namespace DevExpress.Web.Bootstrap {
	using System.ComponentModel;

	public class BootstrapGridPopupEditFormAdaptivitySettings : GridEditFormPopupControlAdaptivitySettings {
		public BootstrapGridPopupEditFormAdaptivitySettings(IPropertiesOwner owner)
			: base(owner) {
			// Set in the constructor so the stored default matches the DefaultValue attribute on
			// Mode.
			DefaultMode = PopupControlAdaptivityMode.Always;
		}

		[AutoFormatDisable, NotifyParentProperty(true)]
		[DefaultValue(PopupControlAdaptivityMode.Always)]
		[DescriptionAttribute("Specifies the adaptivity mode for the grid's popup edit form.")]
		public new PopupControlAdaptivityMode Mode {
			get { return base.Mode; }
			set { base.Mode = value; }
		}
	}
}
