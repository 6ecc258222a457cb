/*
 * Supplies the Bootstrap flavour of a drop-down editor's settings by subclassing
 * DropDownEditProperties and overriding the factory methods the base uses to build its validation,
 * help text, caption, button collection, clear button and drop-down button objects, so that each
 * is created as a Bootstrap type. The re-declared typed properties then cast the base's stored
 * objects back to those Bootstrap types, so each getter depends on its matching Create override. A
 * DropDownAutoWidth flag is kept in the base's bool property store and copied by Assign. Inherited
 * styling and layout members are re-declared only to hide them from designers, property grids and
 * IntelliSense, and they still forward to the base.
 */
using System;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// The typed getters below hold only while the Create overrides keep returning Bootstrap types.
	/// A subclass that overrides a Create method to return a plain base type makes the matching
	/// getter throw InvalidCastException.
	/// </summary>
	public class BootstrapDropDownEditProperties : DropDownEditProperties {
		public BootstrapDropDownEditProperties() : base() { }
		/// <summary>
		/// The owner passed here is the Owner that CreateValidationSettings later hands to the
		/// Bootstrap validation factory.
		/// </summary>
		public BootstrapDropDownEditProperties(IPropertiesOwner owner) : base(owner) { }
		[
		NotifyParentProperty(true),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Validation"),
		Description("Gets the editor's validation settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public new BootstrapEditorValidationSettings ValidationSettings {
			// The cast succeeds because CreateValidationSettings builds the object through the
			// Bootstrap factory.
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}
		[
		NotifyParentProperty(true),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Settings"),
		Description("Provides access to an editor's help text settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public new BootstrapTextEditHelpSettings HelpTextSettings {
			// The cast succeeds because CreateHelpTextSettings returns a
			// BootstrapTextEditHelpSettings.
			get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; }
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Misc"),
		NotifyParentProperty(true),
		MergableProperty(false),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the collection of editor buttons."),
		Editor("DevExpress.Web.Bootstrap.Design.BootstrapColumnsPropertiesCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")
		]
		public new BootstrapEditButtonCollection Buttons {
			// The cast succeeds because CreateButtons returns a BootstrapEditButtonCollection, so
			// buttons added through this typed collection live in the base collection.
			get { return (BootstrapEditButtonCollection)base.Buttons; }
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Settings"),
		NotifyParentProperty(true),
		MergableProperty(false),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the settings of the editor's Clear button.")
		]
		public new BootstrapClearButton ClearButton {
			// The cast succeeds because CreateClearButton returns a BootstrapClearButton.
			get { return (BootstrapClearButton)base.ClearButton; }
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Settings"),
		NotifyParentProperty(true),
		MergableProperty(false),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets the settings of the editor's drop down button.")
		]
		public new BootstrapDropDownButton DropDownButton {
			// The cast succeeds because CreateDropDownButton returns a BootstrapDropDownButton.
			get { return (BootstrapDropDownButton)base.DropDownButton; }
		}
		[
		DefaultValue(true),
		AutoFormatEnable,
		NotifyParentProperty(true),
		Category("Layout"),
		Description("Gets or sets a value that specifies whether the drop down window's width is calculated automatically."),
		]
		public bool DropDownAutoWidth {
			// The fallback true here must match DefaultValue(true) above. The designer does not
			// persist a value equal to DefaultValue, so if the two differed, a false or true
			// setting could be dropped from markup and come back as the other value.
			get { return GetBoolProperty("DropDownAutoWidth", true); }
			set { SetBoolProperty("DropDownAutoWidth", true, value); }
		}
		[
		NotifyParentProperty(true),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings {
			// Reads CaptionSettingsInternal rather than the base's CaptionSettings, and casts it
			// on the strength of CreateCaptionSettings. Being protected internal, it is reachable
			// only from derived classes and this assembly.
			get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; }
		}
		protected override ValidationSettings CreateValidationSettings() {
			// Unlike the other factories, which pass this properties object, validation settings
			// are built from Owner. If Owner is not yet set, the factory receives whatever the
			// base holds at that point.
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
		}
		protected override TextEditHelpTextSettings CreateHelpTextSettings() {
			// Each of these factories passes this properties object to the new child, so the
			// child's settings belong to this instance.
			return new BootstrapTextEditHelpSettings(this);
		}
		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}
		protected override EditButtonCollection CreateButtons() {
			return new BootstrapEditButtonCollection(this);
		}
		protected override ClearButton CreateClearButton() {
			return new BootstrapClearButton(this);
		}
		protected override DropDownButton CreateDropDownButton() {
			return new BootstrapDropDownButton(this);
		}
		#region ICssPropertiesProvider
		/// <summary>
		/// The CSS members are overridden only to attach the hiding attributes. Get and set go
		/// straight to the base, so values assigned in code still take effect.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		#endregion

		#region obsolete
		/// <summary>
		/// Every member in this region forwards to the base unchanged and only adds
		/// Browsable(false), EditorBrowsable(Never) and Hidden serialization. Members declared with
		/// new are hidden only when accessed through this type, so code holding a
		/// DropDownEditProperties reference still reaches the base members directly.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditStyleBase Style { get { return base.Style; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new HelpTextStyle HelpTextStyle { get { return base.HelpTextStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool EnableFocusedStyle { get { return base.EnableFocusedStyle; } set { base.EnableFocusedStyle = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle NullTextStyle { get { return base.NullTextStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new int Spacing { get { return base.Spacing; } set { base.Spacing = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditButtonStyle ClearButtonStyle { get { return base.ClearButtonStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DropDownWindowStyle DropDownWindowStyle { get { return base.DropDownWindowStyle; } }
		/// <summary>
		/// This member also marks PersistenceMode.Attribute, but Hidden serialization visibility
		/// keeps the designer from writing it anyway.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		PersistenceMode(PersistenceMode.Attribute)
		]
		public new ButtonImageProperties ButtonEditEllipsisImage { get { return base.ButtonEditEllipsisImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CustomButtonsPosition CustomButtonsPosition { get { return base.CustomButtonsPosition; } set { base.CustomButtonsPosition = value; } }
		/// <summary>
		/// Height, the window size and the popup placement members keep working when set from code,
		/// because the setters still write the base values.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit Height { get { return base.Height; } set { base.Height = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit DropDownWindowHeight { get { return base.DropDownWindowHeight; } set { base.DropDownWindowHeight = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit DropDownWindowWidth { get { return base.DropDownWindowWidth; } set { base.DropDownWindowWidth = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AnimationType AnimationType { get { return base.AnimationType; } set { base.AnimationType = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new PopupHorizontalAlign PopupHorizontalAlign { get { return base.PopupHorizontalAlign; } set { base.PopupHorizontalAlign = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new PopupVerticalAlign PopupVerticalAlign { get { return base.PopupVerticalAlign; } set { base.PopupVerticalAlign = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DevExpress.Utils.DefaultBoolean RenderIFrameForPopupElements { get { return base.RenderIFrameForPopupElements; } set { base.RenderIFrameForPopupElements = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowShadow { get { return base.ShowShadow; } set { base.ShowShadow = value; } }
		#endregion
		/// <summary>
		/// base.Assign runs first so that inherited settings are copied before the Bootstrap-only
		/// flag. The as-cast means a source that is not a BootstrapDropDownEditProperties, such as
		/// a plain DropDownEditProperties, copies only the base settings and leaves
		/// DropDownAutoWidth at its current value.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var props = source as BootstrapDropDownEditProperties;
			if(props != null) {
				// Only DropDownAutoWidth is copied here. The Bootstrap child objects are created
				// by the overrides and are copied, if at all, by base.Assign.
				DropDownAutoWidth = props.DropDownAutoWidth;
			}
		}
	}
}
