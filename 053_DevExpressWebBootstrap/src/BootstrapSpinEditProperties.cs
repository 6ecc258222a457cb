/*
 * Configures a spin editor for Bootstrap rendering by overriding the base class's factory methods
 * so each sub-object (validation, help text, caption, custom buttons, clear button, spin buttons)
 * is created as its Bootstrap subtype. Matching properties then re-expose those sub-objects with
 * the narrower type by casting what the base getter returns. Each cast holds only while its paired
 * Create method returns that exact type, so changing one side alone leads to an
 * InvalidCastException. A second group of members forwards unchanged to the base but is hidden
 * from IntelliSense, the property grid and markup serialization.
 */
using System;
using System.ComponentModel;
using System.Web.UI;
using System.Drawing.Design;
using DevExpress.Web.Internal;
using DevExpress.Web.Design;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapSpinEditProperties : SpinEditProperties {
		/// <summary>
		/// Creates properties with no owner. Sub-objects are still built through the overridden
		/// Create methods below.
		/// </summary>
		public BootstrapSpinEditProperties() : base() {
		}
		/// <summary>
		/// Passes the owner to the base class, which keeps it as Owner. CreateValidationSettings
		/// reads that owner.
		/// </summary>
		public BootstrapSpinEditProperties(IPropertiesOwner owner) : base(owner) {
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Validation"),
		Description("Gets the editor's validation settings."), NotifyParentProperty(true), AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapEditorValidationSettings ValidationSettings {
			// This cast is valid because CreateValidationSettings returns a
			// BootstrapEditorValidationSettings.
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Settings"),
		Description("Provides access to an editor's help text settings."), NotifyParentProperty(true), AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapTextEditHelpSettings HelpTextSettings {
			// This cast pairs with CreateHelpTextSettings, which returns a
			// BootstrapTextEditHelpSettings.
			get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; }
		}
		/// <summary>
		/// MergableProperty(false) keeps the button collection out of multi-selection editing. The
		/// getter's cast depends on CreateButtons returning a BootstrapEditButtonCollection.
		/// </summary>
		[Category("Misc"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable, NotifyParentProperty(true), MergableProperty(false), Description("Gets the collection of editor buttons."),
		PersistenceMode(PersistenceMode.InnerProperty),
		Editor("DevExpress.Web.Bootstrap.Design.BootstrapColumnsPropertiesCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public new BootstrapEditButtonCollection Buttons { get { return (BootstrapEditButtonCollection)base.Buttons; } }
		/// <summary>
		/// The cast in this getter depends on CreateSpinButtons returning a BootstrapSpinButtons.
		/// </summary>
		[Category("Settings"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable, NotifyParentProperty(true), MergableProperty(false), Description("Gets the settings of the editor's spin buttons."),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapSpinButtons SpinButtons { get { return (BootstrapSpinButtons)base.SpinButtons; } }
		/// <summary>
		/// The cast in this getter depends on CreateClearButton returning a BootstrapClearButton.
		/// </summary>
		[Category("Settings"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable, NotifyParentProperty(true), MergableProperty(false), Description("Gets the settings of the editor's Clear button."),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapClearButton ClearButton { get { return (BootstrapClearButton)base.ClearButton; } }
		/// <summary>
		/// Reads CaptionSettingsInternal instead of base.CaptionSettings and narrows its visibility
		/// to protected internal. The cast relies on CreateCaptionSettings returning a
		/// BootstrapEditorCaptionSettings.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable, NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings { get { return (BootstrapEditorCaptionSettings)this.CaptionSettingsInternal; } }
		/// <summary>
		/// Unlike the other factories, this one passes the editor's Owner instead of this
		/// properties object. The validation settings are therefore built from the owning editor.
		/// </summary>
		protected override ValidationSettings CreateValidationSettings() {
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(this.Owner);
		}
		/// <summary>
		/// Passes this instance as the parent of the help text settings. The HelpTextSettings
		/// getter depends on the type returned here.
		/// </summary>
		protected override TextEditHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapTextEditHelpSettings(this);
		}
		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}
		/// <summary>
		/// Every factory from here on receives this instance as the parent of the object it
		/// creates.
		/// </summary>
		protected override EditButtonCollection CreateButtons() {
			return new BootstrapEditButtonCollection(this);
		}
		protected override ClearButton CreateClearButton() {
			return new BootstrapClearButton(this);
		}
		protected override SpinButtons CreateSpinButtons() {
			return new BootstrapSpinButtons(this);
		}
		#region Browsable(false)
		/// <summary>
		/// Every member in this region keeps the base class's behaviour: getters return the base
		/// value and setters store straight into the base. Setting them from code still changes the
		/// editor. They are only hidden from IntelliSense and the designer, and Hidden stops them
		/// from being written to markup.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		/// <summary>
		/// The style members from here on are read-only: they return the base style objects, which
		/// callers can still change through those objects' own properties.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditStyleBase Style { get { return base.Style; } }
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new HelpTextStyle HelpTextStyle { get { return base.HelpTextStyle; } }
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		/// <summary>
		/// This is an override rather than new, so the hiding attributes apply even when the
		/// property is reached virtually.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool EnableFocusedStyle {
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle NullTextStyle { get { return base.NullTextStyle; } }
		/// <summary>
		/// Hides the base Spacing; reads and writes pass through unchanged.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new int Spacing { get { return base.Spacing; } set { base.Spacing = value; } }
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditButtonStyle ClearButtonStyle { get { return base.ClearButtonStyle; } }
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new SpinButtonStyle DecrementButtonStyle { get { return base.DecrementButtonStyle; } }
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new SpinButtonStyle IncrementButtonStyle { get { return base.IncrementButtonStyle; } }
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new SpinButtonStyle LargeDecrementButtonStyle { get { return base.LargeDecrementButtonStyle; } }
		[EditorBrowsableAttribute(EditorBrowsableState.Never),
		BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new SpinButtonStyle LargeIncrementButtonStyle { get { return base.LargeIncrementButtonStyle; } }
		/// <summary>
		/// Hidden serialization is set on the class, so the member is not written to markup despite
		/// the Attribute persistence mode.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never), BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		PersistenceMode(PersistenceMode.Attribute)]
		public new ButtonImageProperties ButtonEditEllipsisImage { get { return base.ButtonEditEllipsisImage; } }
		/// <summary>
		/// Keeps custom button placement settable from code while leaving it out of designer tools.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never), BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CustomButtonsPosition CustomButtonsPosition {
			get { return base.CustomButtonsPosition; }
			set { base.CustomButtonsPosition = value; }
		}
		/// <summary>
		/// Height is hidden like the other layout and style members, but any value set here is
		/// still passed to the base.
		/// </summary>
		[EditorBrowsableAttribute(EditorBrowsableState.Never), BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new System.Web.UI.WebControls.Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		#endregion
	}
}
