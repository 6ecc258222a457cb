/*
 * Specializes TimeEditProperties for the Bootstrap time editor by replacing its sub-objects with
 * Bootstrap types and hiding the styling options that the Bootstrap rendering does not use. The
 * protected Create methods return the Bootstrap variants: validation settings, help text, caption,
 * buttons, Clear button and spin buttons. Matching `new` getters cast the base properties back to
 * those variants, so callers get the typed objects. Each cast depends on its factory. If a Create
 * method returned a plain base type, the typed getter would throw InvalidCastException. The hidden
 * members still forward to the base, so values assigned in code are kept but are not shown in
 * designers or persisted by them.
 */
using System.Web.UI;
namespace DevExpress.Web.Bootstrap
{
    using System;
    using System.ComponentModel;
    using System.Web.UI.WebControls;
    using System.Drawing.Design;

    public class BootstrapTimeEditProperties : TimeEditProperties
    {
        /// <summary>
        /// Without an owner, CreateValidationSettings receives whatever Owner the base holds for a
        /// properties object built this way.
        /// </summary>
        public BootstrapTimeEditProperties() { }

        /// <summary>
        /// An owner-bound instance passes the owner to the base. CreateValidationSettings then
        /// reads it back through Owner.
        /// </summary>
        public BootstrapTimeEditProperties(IPropertiesOwner owner) : base(owner) { }

        #region Shadow Properties
        /// <summary>
        /// The cast holds because CreateValidationSettings returns a
        /// BootstrapEditorValidationSettings. Content serialization persists its inner values as a
        /// nested element rather than replacing the object.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, NotifyParentProperty(true), Category("Validation"), Description("Gets the editor's validation settings."), PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapEditorValidationSettings ValidationSettings
        {
            get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
        }

        /// <summary>
        /// Pairs with CreateHelpTextSettings. The object is read-only, and its contents are
        /// persisted as an inner property.
        /// </summary>
        [PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, NotifyParentProperty(true), Category("Settings"), Description("Provides access to an editor's help text settings.")]
        public new BootstrapTextEditHelpSettings HelpTextSettings
        {
            get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; }
        }

        /// <summary>
        /// The design-time editor is named by an assembly-qualified string, so that design assembly
        /// is only needed when a designer resolves the editor. MergableProperty(false) keeps the
        /// collection off the property grid when several components are selected together.
        /// </summary>
        [PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Misc"), Description("Gets the collection of editor buttons.")]
        [AutoFormatDisable, Editor("DevExpress.Web.Bootstrap.Design.BootstrapColumnsPropertiesCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"), MergableProperty(false)]
        public new BootstrapEditButtonCollection Buttons
        {
            // Valid because CreateButtons returns a BootstrapEditButtonCollection.
            get { return (BootstrapEditButtonCollection)base.Buttons; }
        }

        /// <summary>
        /// Pairs with CreateSpinButtons, which builds BootstrapSimpleSpinButtons. That type hides
        /// its images, Position and Width in turn.
        /// </summary>
        [PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Settings"), Description("Gets the settings of the editor's spin buttons.")]
        [AutoFormatDisable, MergableProperty(false)]
        public new BootstrapSimpleSpinButtons SpinButtons
        {
            get { return (BootstrapSimpleSpinButtons)base.SpinButtons; }
        }

        [PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Settings"), Description("Gets the settings of the editor's Clear button.")]
        [AutoFormatDisable, MergableProperty(false)]
        public new BootstrapClearButton ClearButton
        {
            // Valid because CreateClearButton returns a BootstrapClearButton.
            get { return (BootstrapClearButton)base.ClearButton; }
        }
        #endregion Shadow Properties

        #region Caption
        /// <summary>
        /// Protected internal, so only this assembly and derived classes reach it, yet it is still
        /// persisted as an inner property when serialized.
        /// </summary>
        [PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, NotifyParentProperty(true)]
        protected internal BootstrapEditorCaptionSettings CaptionSettings
        {
            // CaptionSettingsInternal comes from CreateCaptionSettings, which returns
            // BootstrapEditorCaptionSettings, so this cast holds.
            get { return (BootstrapEditorCaptionSettings)CaptionSettingsInternal; }
        }
        #endregion Caption

        #region Virtual Functions
        /// <summary>
        /// Unlike the other factories, it goes through a static helper and passes the owner instead
        /// of this properties object.
        /// </summary>
        protected override ValidationSettings CreateValidationSettings()
        {
            return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
        }

        protected override TextEditHelpTextSettings CreateHelpTextSettings()
        {
            // The help text settings are bound to this properties object, as are the objects built
            // by the factories below.
            return new BootstrapTextEditHelpSettings(this);
        }

        protected override CaptionSettingsBase CreateCaptionSettings()
        {
            return new BootstrapEditorCaptionSettings(this);
        }

        protected override EditButtonCollection CreateButtons()
        {
            // Any replacement collection must still derive from BootstrapEditButtonCollection, or
            // the Buttons getter fails its cast.
            return new BootstrapEditButtonCollection(this);
        }

        protected override ClearButton CreateClearButton()
        {
            return new BootstrapClearButton(this);
        }

        protected override SpinButtons CreateSpinButtons()
        {
            // Builds BootstrapSimpleSpinButtons through the owner-bound constructor, which
            // SpinButtons casts back to.
            return new BootstrapSimpleSpinButtons(this);
        }
        #endregion Virtual Functions

        #region Unused Properties
        /// <summary>
        /// CSS file path and postfix still store values through the base overrides. They are only
        /// hidden from tooling and serialization.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string CssFilePath
        {
            get { return base.CssFilePath; }
            set { base.CssFilePath = value; }
        }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string CssPostfix
        {
            get { return base.CssPostfix; }
            set { base.CssPostfix = value; }
        }

        /// <summary>
        /// These read-only style getters return the base style objects unchanged. Hiding them keeps
        /// style editing out of the designer without removing the objects.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new EditStyleBase Style
        {
            get { return base.Style; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new HelpTextStyle HelpTextStyle
        {
            get { return base.HelpTextStyle; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new EditorDecorationStyle InvalidStyle
        {
            get { return base.InvalidStyle; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ReadOnlyStyle ReadOnlyStyle
        {
            get { return base.ReadOnlyStyle; }
        }
        /// <summary>
        /// The setter still reaches the base, so enabling focused styling in code keeps its effect
        /// even though the designer hides it.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override bool EnableFocusedStyle
        {
            get { return base.EnableFocusedStyle; }
            set { base.EnableFocusedStyle = value; }
        }
        /// <summary>
        /// The focused and null-text styles are overridden only to attach hiding attributes, and
        /// they return the base objects.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override EditorDecorationStyle FocusedStyle
        {
            get { return base.FocusedStyle; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override EditorDecorationStyle NullTextStyle
        {
            get { return base.NullTextStyle; }
        }
        /// <summary>
        /// Spacing keeps a forwarding setter, so assignments in code still change the base value.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new int Spacing
        {
            get { return base.Spacing; }
            set { base.Spacing = value; }
        }
        /// <summary>
        /// The button and spin button style getters return the base style objects, and the designer
        /// does not show or save them.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new EditButtonStyle ButtonStyle
        {
            get { return base.ButtonStyle; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new EditButtonStyle ClearButtonStyle
        {
            get { return base.ClearButtonStyle; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new SpinButtonStyle DecrementButtonStyle
        {
            get { return base.DecrementButtonStyle; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new SpinButtonStyle IncrementButtonStyle
        {
            get { return base.IncrementButtonStyle; }
        }
        /// <summary>
        /// Combines Attribute persistence with Hidden serialization, so the designer writes no
        /// ellipsis image settings even though the mode names attribute form.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
        public new ButtonImageProperties ButtonEditEllipsisImage
        {
            get { return base.ButtonEditEllipsisImage; }
        }
        /// <summary>
        /// Keeps a forwarding setter like the other layout members, so custom button placement can
        /// still be changed from code.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new CustomButtonsPosition CustomButtonsPosition
        {
            get { return base.CustomButtonsPosition; }
            set { base.CustomButtonsPosition = value; }
        }
        /// <summary>
        /// Height forwards both ways to the base. Only its designer exposure and serialization are
        /// removed.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new Unit Height
        {
            get { return base.Height; }
            set { base.Height = value; }
        }
        #endregion Unused Properties
    }
}
