/*
 * Configures the popup edit form of a card view grid for the Bootstrap renderer. It keeps the base
 * popup behavior but hides four window options from the designer, the property grid and markup
 * serialization. Adaptivity settings come from a factory override, and the typed
 * SettingsAdaptivity getter depends on that override.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls.WebParts;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewEditFormPopupSettings : CardViewEditFormPopupSettings {
		public BootstrapCardViewEditFormPopupSettings(ASPxCardView grid)
			: base(grid) {
		}

		/// <summary>
		/// These are hidden rather than removed. The value still reads and writes the base
		/// property, so code that sets it keeps compiling, but it is neither listed nor persisted
		/// in markup.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowCollapseButton { get { return base.ShowCollapseButton; } set { base.ShowCollapseButton = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowMaximizeButton { get { return base.ShowMaximizeButton; } set { base.ShowMaximizeButton = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowPinButton { get { return base.ShowPinButton; } set { base.ShowPinButton = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowShadow { get { return base.ShowShadow; } set { base.ShowShadow = value; } }
		/// <summary>
		/// Gets or sets the popup edit form's adaptivity settings.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), Description("Gets or sets the popup edit form's adaptivity settings.")]
		public new BootstrapGridPopupEditFormAdaptivitySettings SettingsAdaptivity { get { return (BootstrapGridPopupEditFormAdaptivitySettings)base.SettingsAdaptivity; } }
		/// <summary>
		/// Returns the Bootstrap adaptivity type, bound to the same owner. The cast in
		/// SettingsAdaptivity only succeeds when the base object is an instance of this type; any
		/// other type makes it throw InvalidCastException.
		/// </summary>
		protected override GridPopupControlAdaptivitySettings CreateAdaptivitySettings() {
			return new BootstrapGridPopupEditFormAdaptivitySettings(Owner);
		}
	}
}
