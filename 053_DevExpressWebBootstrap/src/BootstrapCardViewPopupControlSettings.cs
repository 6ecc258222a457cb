/*
 * Groups the popup settings of the Bootstrap card view. The customization window and filter
 * control popups are hidden from the designer and markup. The header filter and edit form popups
 * are exposed as their Bootstrap types: the factory overrides build those types from Grid, and the
 * new getters cast the base objects back to them.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls.WebParts;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewPopupControlSettings : ASPxCardViewPopupControlSettings {
		public BootstrapCardViewPopupControlSettings(ASPxCardView grid)
			: base(grid) {
		}

		/// <summary>
		/// The hidden getters still return the base objects, so code can reach them, but they are
		/// neither listed in the property grid nor written to markup.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CardViewCustomizationWindowPopupSettings CustomizationWindow { get { return base.CustomizationWindow; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CardViewFilterControlPopupSettings FilterControl { get { return base.FilterControl; } }
		/// <summary>
		/// Provides access to the Header Filter's settings.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatDisable, PersistenceMode(PersistenceMode.InnerProperty), Description("Provides access to the Header Filter's settings.")]
		public new BootstrapCardViewHeaderFilterPopupSettings HeaderFilter { get { return (BootstrapCardViewHeaderFilterPopupSettings)base.HeaderFilter; } }
		/// <summary>
		/// Provides access to the Popup Edit Form's settings.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatDisable, PersistenceMode(PersistenceMode.InnerProperty), Description("Provides access to the Popup Edit Form's settings.")]
		public new BootstrapCardViewEditFormPopupSettings EditForm { get { return (BootstrapCardViewEditFormPopupSettings)base.EditForm; } }
		/// <summary>
		/// These overrides must stay paired with the HeaderFilter and EditForm getters; returning
		/// any other type would make those casts throw InvalidCastException.
		/// </summary>
		protected override GridHeaderFilterPopupSettings CreateHeaderFilterPopupSettings() {
			return new BootstrapCardViewHeaderFilterPopupSettings(Grid);
		}
		protected override GridEditFormPopupSettings CreateEditFormSettings() {
			return new BootstrapCardViewEditFormPopupSettings(Grid);
		}
	}
}
