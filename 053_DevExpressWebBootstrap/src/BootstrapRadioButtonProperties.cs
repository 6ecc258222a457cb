/*
 * Configures the properties of a Bootstrap radio button on top of RadioButtonProperties.
 * Appearance members inherited from the base (CSS file and postfix, display images, styles,
 * UseDisplayImages) are re-declared only to pass through to the base while being hidden from the
 * property grid, IntelliSense and designer serialization. Validation and caption settings are
 * narrowed to their Bootstrap types: the factory overrides create those types, and the typed
 * getters cast the base values back to them.
 */
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapRadioButtonProperties : RadioButtonProperties {
		/// <summary>
		/// Both constructors only forward to the base constructors.
		/// </summary>
		public BootstrapRadioButtonProperties()
			: base() {
		}
		public BootstrapRadioButtonProperties(IPropertiesOwner owner)
			: base(owner) {
		}

		/// <summary>
		/// Members marked override keep virtual dispatch, so only the design-time attributes change
		/// and callers through any reference type still get the base behaviour.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override InternalCheckBoxImageProperties DisplayImageChecked {
			get { return base.DisplayImageChecked; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override InternalCheckBoxImageProperties DisplayImageUnchecked {
			get { return base.DisplayImageUnchecked; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override InternalCheckBoxImageProperties DisplayImageGrayed {
			get { return base.DisplayImageGrayed; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditStyleBase Style {
			get { return base.Style; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle InvalidStyle {
			get { return base.InvalidStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ReadOnlyStyle ReadOnlyStyle {
			get { return base.ReadOnlyStyle; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle CheckBoxFocusedStyle {
			get { return base.CheckBoxFocusedStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle CheckBoxStyle {
			get { return base.CheckBoxStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle RadioButtonFocusedStyle {
			get { return base.RadioButtonFocusedStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle RadioButtonStyle {
			get { return base.RadioButtonStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool UseDisplayImages {
			get { return base.UseDisplayImages; }
			set { base.UseDisplayImages = value; }
		}

		/// <summary>
		/// Unlike the hidden members, validation settings stay visible in the Validation category
		/// and persist as inner content.
		/// </summary>
		[
		NotifyParentProperty(true),
		Category("Validation"),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapEditorValidationSettings ValidationSettings {
			// The cast relies on CreateValidationSettings below, which supplies
			// BootstrapEditorValidationSettings built for the owner.
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings {
			get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal;}
		}

		/// <summary>
		/// These factory overrides decide the concrete settings types that the two casts above
		/// depend on; changing either return type would make the matching cast fail.
		/// </summary>
		protected override ValidationSettings CreateValidationSettings() {
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
		}
		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}
	}
}
