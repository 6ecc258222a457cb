/*
 * Supplies the time-edit settings used inside a Bootstrap date editor. It subclasses
 * DateEditTimeEditProperties and overrides its factory methods so the buttons, clear button, spin
 * buttons, help text, caption and validation settings are Bootstrap types, then re-exposes those
 * objects through typed `new` properties that cast the base values. It adds a lazily created
 * CssClasses object, which Assign copies and GetStateManagedObjects adds to view-state handling.
 * Many inherited style, spacing and height members stay as pass-throughs to the base but are
 * hidden from the designer, the property grid and IntelliSense.
 */
using System.Web.UI;
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Web;
	using System.Web.UI.WebControls;
	using System.ComponentModel.Design;
	using System.Drawing.Design;
	using System.ComponentModel;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
    using System.Security.Permissions;

	[AspNetHostingPermissionAttribute(SecurityAction.InheritanceDemand, Level = AspNetHostingPermissionLevel.Minimal)]
	[AspNetHostingPermissionAttribute(SecurityAction.Demand, Level = AspNetHostingPermissionLevel.Minimal)]
	public class BootstrapDateEditTimeEditProperties : DateEditTimeEditProperties {
		/// <summary>
		/// Backing field for CssClasses; it stays null until the getter first runs.
		/// </summary>
		BootstrapDateEditTimeEditCssClasses cssClasses;
		public BootstrapDateEditTimeEditProperties() : base() { }
		public BootstrapDateEditTimeEditProperties(IPropertiesOwner owner) : base(owner) { }		
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		Description("Provides access to CSS classes applied to visual elements of the Date Edit control's time edit.")
		]
		public BootstrapDateEditTimeEditCssClasses CssClasses {
			get {
				// Creating the object on first read means Assign and GetStateManagedObjects always
				// get a non-null instance, even when no CSS class was ever set.
				if(cssClasses == null)
					cssClasses = new BootstrapDateEditTimeEditCssClasses();
				return cssClasses;
			}
		}
		/// <summary>
		/// The cast succeeds only when the base returns the object built by CreateHelpTextSettings
		/// below; any other type would throw InvalidCastException.
		/// </summary>
		[Category("Settings")]
		[Description("Provides access to an editor's help text settings.")]
		[NotifyParentProperty(true), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapTextEditHelpSettings HelpTextSettings { get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; } }
		/// <summary>
		/// Same cast rule as HelpTextSettings: the base collection must be the
		/// BootstrapEditButtonCollection built by CreateButtons.
		/// </summary>
		[
		Category("Misc"),
		Description("Gets the collection of editor buttons."),
		MergableProperty(false),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Editor("DevExpress.Web.Bootstrap.Design.BootstrapColumnsPropertiesCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		NotifyParentProperty(true), AutoFormatDisable
		]
		public new BootstrapEditButtonCollection Buttons { get { return (BootstrapEditButtonCollection)base.Buttons; } }
		/// <summary>
		/// The cast relies on CreateSpinButtons returning BootstrapSimpleSpinButtons.
		/// </summary>
		[
		Category("Settings"),
		Description("Gets the settings of the editor's spin buttons."),
		MergableProperty(false),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true), 
		AutoFormatDisable
		]
		public new BootstrapSimpleSpinButtons SpinButtons { get { return (BootstrapSimpleSpinButtons)base.SpinButtons; } }
		/// <summary>
		/// The cast relies on CreateClearButton returning BootstrapClearButton.
		/// </summary>
		[
		Category("Settings"),
		Description("Gets the settings of the editor's Clear button."),
		MergableProperty(false),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true), 
		AutoFormatDisable
		]
		public new BootstrapClearButton ClearButton { get { return (BootstrapClearButton)base.ClearButton; } }
		/// <summary>
		/// Protected internal, so only this assembly and subclasses see it; it reads
		/// CaptionSettingsInternal, whose object comes from CreateCaptionSettings.
		/// </summary>
		[
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable
		]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings { get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; } }
		/// <summary>
		/// The base copy runs first, and the CSS classes are added only when the source is also a
		/// BootstrapDateEditTimeEditProperties.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapDateEditTimeEditProperties spinEditProperties = source as BootstrapDateEditTimeEditProperties;
			// For example, a plain DateEditTimeEditProperties source has all its base settings
			// copied and returns here, leaving CssClasses unchanged.
			if(spinEditProperties == null) return;
			CssClasses.Assign(spinEditProperties.CssClasses);
		}
		/// <summary>
		/// Builds validation settings through the Bootstrap factory and passes the Owner this
		/// instance was given, which may be null after the parameterless constructor.
		/// </summary>
		protected override ValidationSettings CreateValidationSettings() {
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
		}
		protected override TextEditHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapTextEditHelpSettings(this);
		}
		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}
		/// <summary>
		/// This block hides inherited style members: each still returns the base value, but is kept
		/// out of markup persistence, designer serialization and IntelliSense.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public new EditStyleBase Style { get { return base.Style; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public new HelpTextStyle HelpTextStyle {
			get { return base.HelpTextStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public new EditorDecorationStyle InvalidStyle {
			get { return base.InvalidStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public new ReadOnlyStyle ReadOnlyStyle {
			get { return base.ReadOnlyStyle; }
		}
		/// <summary>
		/// Overridden only to attach the hiding attributes; get and set go straight to the base.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override bool EnableFocusedStyle {
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public override EditorDecorationStyle FocusedStyle {
			get { return base.FocusedStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public override EditorDecorationStyle NullTextStyle {
			get { return base.NullTextStyle; }
		}
		/// <summary>
		/// Spacing remains settable in code and simply forwards to the base, though the designer no
		/// longer shows it.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new int Spacing {
			get { return base.Spacing; }
			set { base.Spacing = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public new EditButtonStyle ButtonStyle {
			get { return base.ButtonStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public new EditButtonStyle ClearButtonStyle {
			get { return base.ClearButtonStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public new SpinButtonStyle DecrementButtonStyle {
			get { return base.DecrementButtonStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public new SpinButtonStyle IncrementButtonStyle {
			get { return base.IncrementButtonStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), PersistenceMode(PersistenceMode.Attribute)]
		public new ButtonImageProperties ButtonEditEllipsisImage {
			get { return base.ButtonEditEllipsisImage; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new CustomButtonsPosition CustomButtonsPosition {
			get { return base.CustomButtonsPosition; }
			set { base.CustomButtonsPosition = value; }
		}
		/// <summary>
		/// Height is hidden like the style members; reads and writes still reach the base value.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new Unit Height { get { return base.Height; } set { base.Height = value; } }
		/// <summary>
		/// These factory overrides produce the Bootstrap types that the typed Buttons, ClearButton
		/// and SpinButtons properties above cast to.
		/// </summary>
		protected override EditButtonCollection CreateButtons() {
			return new BootstrapEditButtonCollection(this);
		}
		protected override ClearButton CreateClearButton() {
			return new BootstrapClearButton(this);
		}
		protected override SpinButtons CreateSpinButtons() {
			return new BootstrapSimpleSpinButtons(this);
		}
		/// <summary>
		/// Merges CssClasses into the base list of state-managed objects so its view state is
		/// tracked, saved and loaded with the rest; reading CssClasses here creates it if it is
		/// still null.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				CssClasses);
		}
	}
}
