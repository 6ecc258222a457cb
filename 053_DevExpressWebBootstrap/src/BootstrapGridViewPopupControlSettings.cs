/*
 * Adjusts the grid popup settings for Bootstrap. The customization window and filter control
 * settings are passed through unchanged but hidden from the designer, IntelliSense and
 * serialization. The header filter and edit form settings are created as Bootstrap subtypes by the
 * Create overrides and exposed under those subtypes.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewPopupControlSettings : ASPxGridViewPopupControlSettings {
        public BootstrapGridViewPopupControlSettings(ASPxGridView grid) : base(grid) { }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new GridViewCustomizationWindowPopupSettings CustomizationWindow { get { return base.CustomizationWindow; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new GridViewFilterControlPopupSettings FilterControl { get { return base.FilterControl; } }

        [Description("Provides access to the Header Filter's settings."), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable]
        public new BootstrapGridViewHeaderFilterPopupSettings HeaderFilter {
            // Uses "as" rather than a cast, so it returns null instead of throwing if the base
            // object is not the subtype built by CreateHeaderFilterPopupSettings. EditForm below
            // behaves the same way.
            get { return base.HeaderFilter as BootstrapGridViewHeaderFilterPopupSettings; }
        }

        [Description("Provides access to the Popup Edit Form's settings."), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable]
        public new BootstrapGridViewEditFormPopupSettings EditForm {
            get { return base.EditForm as BootstrapGridViewEditFormPopupSettings; }
        }

        /// <summary>
        /// Both factories hand the base class's Grid to the new settings, so each settings object
        /// is tied to the grid that owns these popup settings.
        /// </summary>
        protected override GridHeaderFilterPopupSettings CreateHeaderFilterPopupSettings() {
            return new BootstrapGridViewHeaderFilterPopupSettings(Grid);
        }
        
        protected override GridEditFormPopupSettings CreateEditFormSettings() {
            return new BootstrapGridViewEditFormPopupSettings(Grid);
        }
    }
}
