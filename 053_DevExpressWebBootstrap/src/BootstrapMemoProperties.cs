/*
 * Defines the Bootstrap variant of memo editor properties. Inherited styling and appearance
 * members are redeclared with attributes that hide them from the designer, from serialization and
 * from IntelliSense, while their values still pass straight through to the base. The factory
 * overrides supply Bootstrap-specific validation, help-text and caption settings, and the typed
 * accessors cast the base objects back to those types. The casts hold only as long as the base
 * objects are the ones these factories build.
 */
using System.Web.UI;
namespace DevExpress.Web.Bootstrap {
	using System.Web.UI.WebControls;
	using System.ComponentModel;
	using DevExpress.Utils.Serializing;

	public class BootstrapMemoProperties : MemoProperties {
		public BootstrapMemoProperties() : base() { }
		public BootstrapMemoProperties(IPropertiesOwner owner) : base(owner) { }

		/// <summary>
		/// The three attributes keep the property out of the property grid, out of serialized
		/// markup and out of code completion. Setting it in code still reaches the base.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public EditStyleBase Style {
			get { return base.Style; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public HelpTextStyle HelpTextStyle {
			get { return base.HelpTextStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public EditorDecorationStyle InvalidStyle {
			get { return base.InvalidStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public ReadOnlyStyle ReadOnlyStyle {
			get { return base.ReadOnlyStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool EnableFocusedStyle {
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle FocusedStyle {
			get { return base.FocusedStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle NullTextStyle {
			get { return base.NullTextStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public bool Native {
			get { return base.Native; }
			set { base.Native = value; }
		}

		/// <summary>
		/// Persisted as an inner element with its contents serialized, so validation settings can
		/// be written as nested markup.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable]
		[Category("Validation"), Description("Gets the editor's validation settings.")]
		public new BootstrapEditorValidationSettings ValidationSettings {
			// The cast throws InvalidCastException if the base validation settings are not
			// BootstrapEditorValidationSettings.
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}
		[AutoFormatEnable, Category("Settings"), Description("Provides access to an editor's help text settings.")]
		[PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapTextEditHelpSettings HelpTextSettings {
			get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; }
		}

		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings {
			get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; }
		}

		protected override ValidationSettings CreateValidationSettings() {
			// Unlike the other two factories, this one receives the editor Owner rather than this
			// properties object.
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
		}

		protected override TextEditHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapTextEditHelpSettings(this);
		}

		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}
	}
}
