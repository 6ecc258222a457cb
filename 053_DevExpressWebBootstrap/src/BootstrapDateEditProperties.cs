/*
 * Adapts the date editor's property set to Bootstrap. The base class gets its child settings
 * objects from the `Create...` factory overrides at the bottom, and each of those returns a
 * Bootstrap subclass. The typed properties in the middle read those objects from the base and cast
 * them back to the Bootstrap types. Each cast holds only while the base stores what the matching
 * factory returned, so change a factory and its accessor together. The hidden members in the
 * region forward straight to the base and only turn off design-time visibility and serialization.
 */
using System.Web.UI;
#pragma warning disable 1591

namespace DevExpress.Web.Bootstrap {
	using System;
	using System.ComponentModel;
	using System.Web.UI.HtmlControls;
	using System.Web.UI.WebControls;
	using DevExpress.Utils;
	using DevExpress.Web.Internal;

	public class BootstrapDateEditProperties : DateEditProperties {
		/// <summary>
		/// With this constructor no owner is handed to the base, so the value later passed as
		/// `Owner` to the calendar and validation factories is whatever the base supplies by
		/// default.
		/// </summary>
		public BootstrapDateEditProperties() : base() {
		}
		/// <summary>
		/// The owner goes to the base and is read back through `Owner` by
		/// `CreateCalendarProperties` and `CreateValidationSettings`.
		/// </summary>
		public BootstrapDateEditProperties(IPropertiesOwner owner)
			: base(owner) {
		}
#region Hide properties
		/// <summary>
		/// The three attributes keep the member out of the property grid, out of markup
		/// serialization and out of code completion. The accessors still forward to the base, so
		/// code that sets the value keeps working.
		/// </summary>
		[ EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[ Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditStyleBase Style {
			get { return base.Style; }
		}
		[ Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new HelpTextStyle HelpTextStyle {
			get { return base.HelpTextStyle; }
		}
		[ Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorDecorationStyle InvalidStyle {
			get { return base.InvalidStyle; }
		}
		[ Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ReadOnlyStyle ReadOnlyStyle {
			get { return base.ReadOnlyStyle; }
		}
		[ Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool EnableFocusedStyle {
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}
		[ Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle FocusedStyle {
			get { return base.FocusedStyle; }
		}
		[ Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle NullTextStyle {
			get { return base.NullTextStyle; }
		}
		[ Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new int Spacing {
			get { return base.Spacing; }
			set { base.Spacing = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditButtonStyle ButtonStyle {
			get { return base.ButtonStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditButtonStyle ClearButtonStyle {
			get { return base.ClearButtonStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new MaskHintStyle MaskHintStyle {
			get { return base.MaskHintStyle; }
		}
		/// <summary>
		/// Only a getter is exposed, so the image settings object can be changed but not replaced
		/// through this property.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), PersistenceMode(PersistenceMode.Attribute)]
		public new ButtonImageProperties ButtonEditEllipsisImage {
			get { return base.ButtonEditEllipsisImage; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new CustomButtonsPosition CustomButtonsPosition {
			get { return base.CustomButtonsPosition; }
			set { base.CustomButtonsPosition = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool ShowShadow {
			get { return base.ShowShadow; }
			set { base.ShowShadow = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new AnimationType AnimationType {
			get { return base.AnimationType; }
			set { base.AnimationType = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new PopupHorizontalAlign PopupHorizontalAlign {
			get { return base.PopupHorizontalAlign; }
			set { base.PopupHorizontalAlign = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new PopupVerticalAlign PopupVerticalAlign {
			get { return base.PopupVerticalAlign; }
			set { base.PopupVerticalAlign = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new DefaultBoolean RenderIFrameForPopupElements {
			get { return base.RenderIFrameForPopupElements; }
			set { base.RenderIFrameForPopupElements = value; }
		}
#endregion

		/// <summary>
		/// The cast succeeds because `CreateValidationSettings` below produces the instance the
		/// base holds; a factory returning another `ValidationSettings` type would make this throw
		/// `InvalidCastException`.
		/// </summary>
		[AutoFormatEnable]
		[Description("Gets the editor's validation settings.")]
		[NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), Category("Validation")]
		public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }
		
		/// <summary>
		/// This relies on `CreateHelpTextSettings` returning `BootstrapTextEditHelpSettings`.
		/// </summary>
		[AutoFormatEnable]
		[Description("Provides access to an editor's help text settings.")]
		[NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), Category("Settings")]
		public new BootstrapTextEditHelpSettings HelpTextSettings { get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; } }

		/// <summary>
		/// This depends on `CreateCalendarProperties`. Content serialization together with
		/// `InnerProperty` persistence writes the calendar settings as a nested markup element.
		/// </summary>
		[AutoFormatEnable]
		[Description("Gets the settings of the editor's dropdown calendar.")]
		[NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), Category("Settings")]
		public new BootstrapDateEditCalendarProperties CalendarProperties { get { return (BootstrapDateEditCalendarProperties)base.CalendarProperties; } }

		/// <summary>
		/// `AutoFormatDisable` keeps the buttons out of auto-format. `MergableProperty(false)`
		/// hides the collection when several controls are selected at design time, and the named
		/// `UITypeEditor` edits it.
		/// </summary>
		[AutoFormatDisable]
		[Editor("DevExpress.Web.Bootstrap.Design.BootstrapColumnsPropertiesCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(System.Drawing.Design.UITypeEditor))]
		[Description("Gets the collection of editor buttons.")]
		[NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), Category("Misc")]
		[MergableProperty(false)]
		public new BootstrapEditButtonCollection Buttons {
			// This cast matches `CreateButtons`, which builds a `BootstrapEditButtonCollection`
			// with this object as its owner.
			get { return (BootstrapEditButtonCollection)base.Buttons; }
		}

		[AutoFormatDisable]
		[Description("Gets the settings of the editor's Clear button.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), NotifyParentProperty(true), Category("Settings")]
		public new BootstrapClearButton ClearButton {
			// This cast matches `CreateClearButton`.
			get { return (BootstrapClearButton)base.ClearButton; }
		}
		
		[AutoFormatDisable]
		[Description("Gets the settings of the editor's drop down button.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), NotifyParentProperty(true), Category("Settings")]
		public new BootstrapDropDownButton DropDownButton {
			// This cast matches `CreateDropDownButton`.
			get { return (BootstrapDropDownButton)base.DropDownButton; }
		}

		[AutoFormatEnable]
		[Description("Gets the settings of the editor's drop-down window time section.")]
		[NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), Category("Settings")]
		public new BootstrapDateEditTimeSectionProperties TimeSectionProperties { get { return (BootstrapDateEditTimeSectionProperties)base.TimeSectionProperties; } }

		/// <summary>
		/// The caption settings are read from `CaptionSettingsInternal`, not from a public base
		/// member. The `protected internal` access limits use to this assembly and to subclasses.
		/// </summary>
		[AutoFormatEnable]
		[NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty)]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings { get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; } }

		/// <summary>
		/// The calendar receives the editor's `Owner`, while the time section, help text, caption
		/// and buttons below receive this properties object. Keep each argument as it is when
		/// editing.
		/// </summary>
		protected override DateEditCalendarProperties CreateCalendarProperties() {
			return new BootstrapDateEditCalendarProperties(Owner);
		}
		/// <summary>
		/// This properties object is the parent of the time section.
		/// </summary>
		protected override DateEditTimeSectionProperties CreateTimeSectionProperties() {
			return new BootstrapDateEditTimeSectionProperties(this);
		}
		protected override ValidationSettings CreateValidationSettings() {
			// A static creator builds the validation settings from `Owner`, instead of a
			// constructor being called directly.
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
		}
		protected override TextEditHelpTextSettings CreateHelpTextSettings() {
			// The help text settings take this object as their parent.
			return new BootstrapTextEditHelpSettings(this);
		}
		protected override CaptionSettingsBase CreateCaptionSettings() {
			// The object built here is what `CaptionSettings` above casts back.
			return new BootstrapEditorCaptionSettings(this);
		}
		protected override EditButtonCollection CreateButtons() {
			// The object built here is what `Buttons` above casts back.
			return new BootstrapEditButtonCollection(this);
		}
		protected override ClearButton CreateClearButton() {
			// The object built here is what `ClearButton` above casts back.
			return new BootstrapClearButton(this);
		}
		protected override DropDownButton CreateDropDownButton() {
			// The object built here is what `DropDownButton` above casts back.
			return new BootstrapDropDownButton(this);
		}
	}
}
