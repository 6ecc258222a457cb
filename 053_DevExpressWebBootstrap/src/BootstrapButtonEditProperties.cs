/*
 * Adapts the button-edit editor's properties to Bootstrap rendering. The base factory hooks are
 * overridden so that validation, help text, caption, button and Clear button settings are built as
 * Bootstrap types. The re-declared public getters cast the base values back to those types for
 * typed access. Appearance members the Bootstrap variant does not expose, such as styles, spacing,
 * height and CSS paths, are re-declared only to hide them from the designer, IntelliSense and
 * markup serialization, while still reading and writing the base values.
 */
using System.ComponentModel;
using System.Drawing.Design;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapButtonEditProperties : ButtonEditProperties {
		public BootstrapButtonEditProperties() { }

		public BootstrapButtonEditProperties(IPropertiesOwner owner) : base(owner) { }

		[Description("Gets the editor's validation settings.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty), Category("Validation")]
		[NotifyParentProperty(true), AutoFormatEnable]
		public new BootstrapEditorValidationSettings ValidationSettings {
			// The explicit cast throws InvalidCastException unless the base value is a
			// BootstrapEditorValidationSettings. That holds when the value comes from
			// CreateValidationSettings below.
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}

		[Category("Settings")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Provides access to an editor's help text settings.")]
		[NotifyParentProperty(true), AutoFormatEnable]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapTextEditHelpSettings HelpTextSettings {
			// Same cast pattern as ValidationSettings, paired with CreateHelpTextSettings, which
			// builds the BootstrapTextEditHelpSettings this getter expects.
			get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; }
		}

		/// <summary>
		/// MergableProperty(false) keeps the property grid from showing this collection when
		/// several controls are selected at once; the Editor attribute names the design-time editor
		/// type by an assembly-qualified string.
		/// </summary>
		[Editor("DevExpress.Web.Bootstrap.Design.BootstrapColumnsPropertiesCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor))]
		[Description("Gets the collection of editor buttons."), NotifyParentProperty(true)]
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Category("Misc"), MergableProperty(false), AutoFormatDisable]
		public new BootstrapEditButtonCollection Buttons
		{
			get
			{
				// The cast lets callers use the typed BootstrapEditButton indexer and Add
				// overloads, and relies on CreateButtons returning that collection type.
				return (BootstrapEditButtonCollection)base.Buttons;
			}
		}

		[PersistenceMode(PersistenceMode.InnerProperty), Description("Gets the settings of the editor's Clear button.")]
		[NotifyParentProperty(true), AutoFormatDisable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Category("Settings"), MergableProperty(false)]
		public new BootstrapClearButton ClearButton {
			get {
				// Relies on CreateClearButton returning a BootstrapClearButton, which hides the
				// Clear button's image, text, width and position settings.
				return (BootstrapClearButton)base.ClearButton;
			}
		}

		[AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[NotifyParentProperty(true)]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings {
			// Reads CaptionSettingsInternal rather than CaptionSettings and is protected internal,
			// so caption settings stay out of this class's public surface but remain reachable
			// from the assembly and from subclasses.
			get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; }
		}

		protected override ValidationSettings CreateValidationSettings() {
			// Validation settings come from a static factory given Owner, while the other Create
			// overrides pass this properties object itself.
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
		}

		protected override TextEditHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapTextEditHelpSettings(this);
		}

		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}

		/// <summary>
		/// Each Create override returns the Bootstrap subtype that the matching getter above casts
		/// to. Returning any other type would make that getter throw.
		/// </summary>
		protected override EditButtonCollection CreateButtons()
		{
			return new BootstrapEditButtonCollection(this);
		}

		protected override ClearButton CreateClearButton()
		{
			return new BootstrapClearButton(this);
		}

		/// <summary>
		/// From here on, the hidden members still work from code through base, but
		/// Browsable(false), EditorBrowsable Never and Hidden serialization keep them out of the
		/// property grid, IntelliSense and persisted markup.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditStyleBase Style {
			get { return base.Style; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new HelpTextStyle HelpTextStyle {
			get { return base.HelpTextStyle; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new EditorDecorationStyle InvalidStyle {
			get { return base.InvalidStyle; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new MaskHintStyle MaskHintStyle {
			get { return base.MaskHintStyle; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ReadOnlyStyle ReadOnlyStyle {
			get { return base.ReadOnlyStyle; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override bool EnableFocusedStyle
		{
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override EditorDecorationStyle FocusedStyle
		{
			get { return base.FocusedStyle; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override EditorDecorationStyle NullTextStyle
		{
			get { return base.NullTextStyle; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new int Spacing {
			get { return base.Spacing; }
			set { base.Spacing = value; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new EditButtonStyle ButtonStyle {
			get { return base.ButtonStyle; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new EditButtonStyle ClearButtonStyle {
			get { return base.ClearButtonStyle; }
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[PersistenceMode(PersistenceMode.Attribute)]
		public new ButtonImageProperties ButtonEditEllipsisImage {
			get { return base.ButtonEditEllipsisImage; }
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
	}
}
