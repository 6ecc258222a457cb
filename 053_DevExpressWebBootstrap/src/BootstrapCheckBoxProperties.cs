/*
 * Configures a check box editor for Bootstrap rendering. A set of inherited style, image and CSS
 * settings is hidden from the property grid, from IntelliSense and from designer serialization,
 * but every accessor still forwards to the base, so values set in code keep working. Validation
 * and caption settings are swapped for Bootstrap types through the two factory overrides at the
 * end. The typed ValidationSettings and CaptionSettings getters cast whatever the base holds, so
 * they only work while those factories produce the Bootstrap objects.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapCheckBoxProperties : CheckBoxProperties {
        public BootstrapCheckBoxProperties() { }
        public BootstrapCheckBoxProperties(IPropertiesOwner owner) : base(owner) { }
        #region Not supported properties
        /// <summary>
        /// Browsable(false) hides the member from the property grid, EditorBrowsable(Never) hides
        /// it from IntelliSense, and Hidden serialization keeps the designer from writing it to
        /// markup; the body only delegates to the base.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override InternalCheckBoxImageProperties DisplayImageChecked { get { return base.DisplayImageChecked; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override InternalCheckBoxImageProperties DisplayImageUnchecked { get { return base.DisplayImageUnchecked; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override InternalCheckBoxImageProperties DisplayImageGrayed { get { return base.DisplayImageGrayed; } }

        /// <summary>
        /// Declared with new rather than override, so the hiding attributes apply only when
        /// accessed through this type; through a CheckBoxProperties reference the base member is
        /// reached directly.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new EditStyleBase Style { get { return base.Style; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override EditorDecorationStyle CheckBoxFocusedStyle { get { return base.CheckBoxFocusedStyle; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override EditorDecorationStyle CheckBoxStyle { get { return base.CheckBoxStyle; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new ToggleSwitchDisplayMode ToggleSwitchDisplayMode { get { return base.ToggleSwitchDisplayMode; } set { base.ToggleSwitchDisplayMode = value; } }

        #endregion
        /// <summary>
        /// The cast succeeds only because CreateValidationSettings below builds a
        /// BootstrapEditorValidationSettings; any other object in the base would raise
        /// InvalidCastException here.
        /// </summary>
        [
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Validation")
        , Description("Gets the editor's validation settings.")
        , NotifyParentProperty(true), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty)
        ]
        public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }

        /// <summary>
        /// Reads the base's CaptionSettingsInternal and relies on CreateCaptionSettings for the
        /// cast; protected internal limits use to this assembly and subclasses.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        protected internal new BootstrapEditorCaptionSettings CaptionSettings { get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; } }

        /// <summary>
        /// The owner is passed through so the validation settings are tied to the same properties
        /// owner as this object.
        /// </summary>
        protected override ValidationSettings CreateValidationSettings() {
            return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
        }
        /// <summary>
        /// Passes this object as the caption settings' owner.
        /// </summary>
        protected override CaptionSettingsBase CreateCaptionSettings() {
            return new BootstrapEditorCaptionSettings(this);
        }
    }
}
