/*
 * Exposes the card view's command button settings through Bootstrap-specific types. Each public
 * property hides a base property with `new` and casts the base value to a Bootstrap settings type.
 * The two protected factory overrides create exactly those Bootstrap types for the grid passed to
 * the constructor. The casts and the factories must stay paired: the search panel Apply and Clear
 * properties cast to the type that CreateSearchPanelButtonSettings builds, and the other buttons
 * cast to the type that CreateButtonSettings builds.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapCardViewCommandButtonsSettings : ASPxCardViewCommandButtonSettings {
        /// <summary>
        /// Both factory methods below read this card view back through Grid, so the settings
        /// objects they create belong to the same grid.
        /// </summary>
        public BootstrapCardViewCommandButtonsSettings(ASPxCardView grid) : base(grid) { }
        /// <summary>
        /// The show-more-cards button is hidden from designer serialization, IntelliSense and the
        /// property grid, but code can still reach it through this typed getter.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public new BootstrapCardViewCommandButtonSettings EndlessPagingShowMoreCardsButton {
            // The explicit cast throws InvalidCastException if the base holds anything other than
            // a BootstrapCardViewCommandButtonSettings, so it relies on the base storing what
            // CreateButtonSettings returns.
            get { return (BootstrapCardViewCommandButtonSettings)base.EndlessPagingShowMoreCardsButton; }
        }
        /// <summary>
        /// Content serialization with InnerProperty persistence writes the button's own settings as
        /// a nested element in the markup. NotifyParentProperty makes a change inside this object
        /// count as a change to its parent. The same attribute set repeats for each button below.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the New command button's settings."),
        PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable]
        public new BootstrapCardViewCommandButtonSettings NewButton {
            get { return (BootstrapCardViewCommandButtonSettings)base.NewButton; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the Update command button's settings."),
        PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable]
        public new BootstrapCardViewCommandButtonSettings UpdateButton {
            get { return (BootstrapCardViewCommandButtonSettings)base.UpdateButton; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the Cancel command button's settings."),
        PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable]
        public new BootstrapCardViewCommandButtonSettings CancelButton {
            get { return (BootstrapCardViewCommandButtonSettings)base.CancelButton; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the Edit command button's settings."),
        PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable]
        public new BootstrapCardViewCommandButtonSettings EditButton {
            get { return (BootstrapCardViewCommandButtonSettings)base.EditButton; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the Delete command button's settings."),
        PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable]
        public new BootstrapCardViewCommandButtonSettings DeleteButton {
            get { return (BootstrapCardViewCommandButtonSettings)base.DeleteButton; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the Recover command button's settings."),
        PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable]
        public new BootstrapCardViewCommandButtonSettings RecoverButton {
            get { return (BootstrapCardViewCommandButtonSettings)base.RecoverButton; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the Select command button's settings."),
        PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable]
        public new BootstrapCardViewCommandButtonSettings SelectButton {
            get { return (BootstrapCardViewCommandButtonSettings)base.SelectButton; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets settings of the Apply command button displayed in the search panel."),
        PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable]
        public new BootstrapCardViewSearchPanelCommandButtonSettings SearchPanelApplyButton {
            get { return (BootstrapCardViewSearchPanelCommandButtonSettings)base.SearchPanelApplyButton; }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets settings of the Clear command button displayed in the search panel."),
        PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable]
        public new BootstrapCardViewSearchPanelCommandButtonSettings SearchPanelClearButton {
            get { return (BootstrapCardViewSearchPanelCommandButtonSettings)base.SearchPanelClearButton; }
        }
        /// <summary>
        /// This is the factory for the ordinary command buttons. Its return type must match the
        /// casts in the button properties above.
        /// </summary>
        protected override GridCommandButtonSettings CreateButtonSettings() {
            return new BootstrapCardViewCommandButtonSettings(Grid);
        }
        /// <summary>
        /// This is the factory for the search panel Apply and Clear buttons, matching the casts in
        /// SearchPanelApplyButton and SearchPanelClearButton.
        /// </summary>
        protected override GridCommandButtonSettings CreateSearchPanelButtonSettings() {
            return new BootstrapCardViewSearchPanelCommandButtonSettings(Grid);
        }
    }
}
