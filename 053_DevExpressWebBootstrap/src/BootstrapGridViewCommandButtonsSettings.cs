/*
 * Re-types each command button settings property of the grid to a Bootstrap subclass by casting
 * the object the base class holds. It also overrides the four factory methods that build button
 * settings objects, each one passing the same Grid owner. A getter's cast succeeds only if the
 * base object is of the matching factory's type. The plain row buttons match CreateButtonSettings,
 * the search panel pair CreateSearchPanelButtonSettings, the adaptive detail pair
 * CreateAdaptiveButtonSettings and the customization dialog pair
 * CreateCustomizationDialogButtonSettings.
 */
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewCommandButtonsSettings : ASPxGridViewCommandButtonSettings {
        public BootstrapGridViewCommandButtonsSettings(ASPxGridView grid) : base(grid) { }

        /// <summary>
        /// Each getter here keeps no state of its own. It returns the base object cast to the
        /// Bootstrap type, so a type mismatch surfaces as InvalidCastException on first access
        /// rather than at construction.
        /// </summary>
        [PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the New command button's settings.")]
        public new BootstrapGridViewCommandButtonSettings NewButton { get { return (BootstrapGridViewCommandButtonSettings)base.NewButton; } }

        /// <summary>
        /// Update and Cancel are cast to the same BootstrapGridViewCommandButtonSettings type as
        /// New, so they expose the same IconCssClass and CssClass shortcuts.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable, NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), Description("Gets the Update command button's settings.")]
        public new BootstrapGridViewCommandButtonSettings UpdateButton { get { return (BootstrapGridViewCommandButtonSettings)base.UpdateButton; } }
        [PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the Cancel command button's settings.")]
        public new BootstrapGridViewCommandButtonSettings CancelButton { get { return (BootstrapGridViewCommandButtonSettings)base.CancelButton; } }

        /// <summary>
        /// Edit, Delete and Select follow the same pattern and type as New, Update and Cancel.
        /// </summary>
        [AutoFormatDisable, PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Description("Gets the Edit command button's settings.")]
        public new BootstrapGridViewCommandButtonSettings EditButton { get { return (BootstrapGridViewCommandButtonSettings)base.EditButton; } }

        [AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), Description("Gets the Delete command button's settings.")]
        public new BootstrapGridViewCommandButtonSettings DeleteButton { get { return (BootstrapGridViewCommandButtonSettings)base.DeleteButton; } }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable, NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), Description("Gets the Select command button's settings.")]
        public new BootstrapGridViewCommandButtonSettings SelectButton { get { return (BootstrapGridViewCommandButtonSettings)base.SelectButton; } }

        /// <summary>
        /// Recover, ApplyFilter and ClearFilter are still re-typed and persisted as inner
        /// properties like the others, although their descriptions mark them as not in effect for
        /// this class.
        /// </summary>
        [AutoFormatDisable, NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("This member is not in effect for this class. It is overridden only for the purpose of preventing it from appearing in Microsoft Visual Studio designer tools.")]
        public new BootstrapGridViewCommandButtonSettings RecoverButton { get { return (BootstrapGridViewCommandButtonSettings)base.RecoverButton; } }
        [Description("This member is not in effect for this class. It is overridden only for the purpose of preventing it from appearing in Microsoft Visual Studio designer tools."),
        AutoFormatDisable, PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public new BootstrapGridViewCommandButtonSettings ApplyFilterButton { get { return (BootstrapGridViewCommandButtonSettings)base.ApplyFilterButton; } }

        [Description("This member is not in effect for this class. It is overridden only for the purpose of preventing it from appearing in Microsoft Visual Studio designer tools."),
        AutoFormatDisable, PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public new BootstrapGridViewCommandButtonSettings ClearFilterButton { get { return (BootstrapGridViewCommandButtonSettings)base.ClearFilterButton; } }
        /// <summary>
        /// The search panel buttons use a subclass whose declared and default render mode is Button
        /// and whose ButtonType ignores writes. It still inherits IconCssClass and CssClass.
        /// </summary>
        [PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), Description("Gets settings of the Apply command button displayed in the search panel."), AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public new BootstrapGridViewSearchPanelCommandButtonSettings SearchPanelApplyButton { get { return (BootstrapGridViewSearchPanelCommandButtonSettings)base.SearchPanelApplyButton; } }

        [AutoFormatDisable, NotifyParentProperty(true), Description("Gets settings of the Clear command button displayed in the search panel."), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapGridViewSearchPanelCommandButtonSettings SearchPanelClearButton { get { return (BootstrapGridViewSearchPanelCommandButtonSettings)base.SearchPanelClearButton; } }
        /// <summary>
        /// The adaptive detail buttons use the adaptive subclass, which exposes IconCssClass but
        /// has no CssClass shortcut.
        /// </summary>
        [AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the Hide Adaptive Detail command item's settings."), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true)]
        public new BootstrapGridViewAdaptiveCommandButtonSettings HideAdaptiveDetailButton { get { return (BootstrapGridViewAdaptiveCommandButtonSettings)base.HideAdaptiveDetailButton; } }

        [AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), Description("Gets the Show Adaptive Detail command button's settings.")]
        public new BootstrapGridViewAdaptiveCommandButtonSettings ShowAdaptiveDetailButton { get { return (BootstrapGridViewAdaptiveCommandButtonSettings)base.ShowAdaptiveDetailButton; } }
        /// <summary>
        /// The customization dialog buttons are cast to a subclass whose constructor accepts any
        /// IPropertiesOwner rather than only a grid.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatDisable, NotifyParentProperty(true), Description("Gets the Apply button's settings in the Customization Dialog."), PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapGridViewCustomizationDialogCommandButtonSettings CustomizationDialogApplyButton
         { get { return (BootstrapGridViewCustomizationDialogCommandButtonSettings)base.CustomizationDialogApplyButton; } }
        [PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the Close button's settings in the Customization Dialog%>.")]
        public new BootstrapGridViewCustomizationDialogCommandButtonSettings CustomizationDialogCloseButton { get { return (BootstrapGridViewCustomizationDialogCommandButtonSettings)base.CustomizationDialogCloseButton; } }

        /// <summary>
        /// Each call creates a new object tied to Grid. The return type must stay
        /// BootstrapGridViewCommandButtonSettings for the plain button getters above to cast
        /// successfully.
        /// </summary>
        protected override GridCommandButtonSettings CreateButtonSettings() {
            return new BootstrapGridViewCommandButtonSettings(Grid);
        }
        /// <summary>
        /// Must return the search panel subclass because SearchPanelApplyButton and
        /// SearchPanelClearButton cast to it. A plain BootstrapGridViewCommandButtonSettings would
        /// fail that cast, even though the search subclass derives from it.
        /// </summary>
        protected override GridCommandButtonSettings CreateSearchPanelButtonSettings() {
            return new BootstrapGridViewSearchPanelCommandButtonSettings(Grid);
        }
        /// <summary>
        /// Supplies the type that HideAdaptiveDetailButton and ShowAdaptiveDetailButton cast to.
        /// BootstrapGridViewAdaptiveCommandButtonSettings derives from
        /// GridViewAdaptiveCommandButtonSettings, not from BootstrapGridViewCommandButtonSettings,
        /// so this factory cannot reuse CreateButtonSettings.
        /// </summary>
        protected override GridCommandButtonSettings CreateAdaptiveButtonSettings() {
            return new BootstrapGridViewAdaptiveCommandButtonSettings(Grid);
        }

        /// <summary>
        /// Declares the narrower GridViewCustomizationDialogCommandButtonSettings return type and
        /// provides the type the two CustomizationDialog getters cast to.
        /// </summary>
        protected override GridViewCustomizationDialogCommandButtonSettings CreateCustomizationDialogButtonSettings() {
            return new BootstrapGridViewCustomizationDialogCommandButtonSettings(Grid);
        }
    }
}
