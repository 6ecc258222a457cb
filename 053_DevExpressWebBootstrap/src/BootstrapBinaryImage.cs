/*
 * Defines a Bootstrap binary image editor control and the settings classes it uses. The control is
 * built on ASPxBinaryImage, hides many inherited styling and caption members from designers, and
 * takes its root CSS class from a lazily created CSS-classes object. Settings are built as a chain
 * of factory overrides. CreateProperties makes the Bootstrap edit properties, which expose the
 * editing settings. Those create Bootstrap upload settings, which in turn create Bootstrap upload
 * validation settings. Each typed getter casts what the base returns, so it only works if the
 * matching factory override in this file produced the object.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data.Utils;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web.Resources;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// The license provider attribute pairs with the constructor's LicenseUtils.ValidateLicense
	/// call and with GetLicenseType below, which all name this same type.
	/// </summary>
	[
	ToolboxTabName("DX.18.1: Bootstrap Controls"),
	DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapBinaryImage"),
	Designer("DevExpress.Web.Bootstrap.Design.BootstrapBinaryImageDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	DXWebToolboxItem(true),
	LicenseProvider(typeof(BootstrapLicenseProvider))]
	public class BootstrapBinaryImage : ASPxBinaryImage, ISimpleRenderControl, IBootstrapEditorCssClassesOwner {
		/// <summary>
		/// Resource name of the client script that RegisterEditorIncludeScripts adds after the base
		/// and shared Bootstrap scripts.
		/// </summary>
		protected internal const string BSBinaryImageScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.BinaryImage.js";

		/// <summary>
		/// Stays null until CssClasses is first read. The getter then creates it once and returns
		/// that same instance afterwards.
		/// </summary>
		BootstrapImageEditCssClasses cssClasses;

		public BootstrapBinaryImage() : base() {
			// Runs on every instantiation, before any property of the control is touched.
			LicenseUtils.ValidateLicense(typeof(BootstrapBinaryImage));
		}

		#region hide properties & events
		/// <summary>
		/// Each member in this region just forwards to the base member. Only the attributes differ:
		/// they hide the member from the property grid, skip it when markup is serialized, and keep
		/// it out of IntelliSense. Stored values and behavior are unchanged.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Theme { get { return base.Theme; } set { base.Theme = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border { get { return base.Border; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop { get { return base.BorderTop; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BorderColor { get { return base.BorderColor; } set { base.BorderColor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderStyle BorderStyle { get { return base.BorderStyle; } set { base.BorderStyle = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Unit BorderWidth { get { return base.BorderWidth; } set { base.BorderWidth = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override FontInfo Font { get { return base.Font; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; } }
		[Localizable(false), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Cursor { get { return base.Cursor; } set { base.Cursor = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }

		/// <summary>
		/// These members use new rather than override, so they hide the base members only when
		/// accessed through this type. A reference typed as the base class still reaches the base
		/// members directly.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public EditorCaptionCellStyle CaptionCellStyle { get { return base.CaptionCellStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public EditorCaptionStyle CaptionStyle { get { return base.CaptionStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public EditorRootStyle RootStyle { get { return base.RootStyle; } }

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public BinaryImageButtonPanelStyle ButtonPanelStyle { get { return base.ButtonPanelStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public ButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public AppearanceStyle DropZoneStyle { get { return base.DropZoneStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public AppearanceStyle EmptyValueTextStyle { get { return base.EmptyValueTextStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public ProgressBarIndicatorStyle ProgressBarIndicatorStyle { get { return base.ProgressBarIndicatorStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public ProgressBarStyle ProgressBarStyle { get { return base.ProgressBarStyle; } }

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public string ImageFolder { get { return base.ImageFolder; } set { base.ImageFolder = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public string SpriteCssFilePath { set { base.SpriteCssFilePath = value; } get { return base.SpriteCssFilePath; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public string SpriteImageUrl { set { base.SpriteImageUrl = value; } get { return base.SpriteImageUrl; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public BinaryImageDeleteButtonImageProperties DeleteButtonImage { get { return base.DeleteButtonImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public BinaryImageOpenDialogButtonImageProperties OpenDialogButtonImage { get { return base.OpenDialogButtonImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public ImageProperties EmptyImage { get { return base.EmptyImage; } }

		/// <summary>
		/// Only a getter is declared here, so code typed against this class cannot assign Caption
		/// through this member.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public string Caption { get { return base.Caption; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public EditorCaptionSettings CaptionSettings { get { return base.CaptionSettings; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public BinaryImageValidationSettings ValidationSettings { get { return base.ValidationSettings; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		new public StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }

		#endregion

		/// <summary>
		/// Appearance for this control comes from this object. PrepareControlStyleCore reads the
		/// root class from it, and GetStateManagedObjects adds it to view state tracking.
		/// </summary>
		[Description("Provides access to CSS classes applied to visual elements of the Binary Image control."),
		AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Appearance")]
		public BootstrapImageEditCssClasses CssClasses {
			get {
				if(cssClasses == null) {
					// The control passes itself as owner, so the CSS-classes object is bound to
					// this control instance.
					cssClasses = new BootstrapImageEditCssClasses(this);
				}
				return cssClasses;
			}
		}

		#region re-DefaultValues & Description

		/// <summary>
		/// This is a thin alias for EmptyImage.Url. Reading or writing it changes the same value
		/// held by the hidden EmptyImage property, so setting EmptyImageUrl = "a.png" makes
		/// EmptyImage.Url return "a.png".
		/// </summary>
		[Description("Sets the URL of an image which is displayed by the editor if the editor's value is null."),
		UrlProperty, Localizable(false), DefaultValue(""), AutoFormatDisable, Bindable(true),
		Category("Misc"),
		Editor("System.Web.UI.Design.UrlEditor,System.Design", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		new public string EmptyImageUrl { get { return EmptyImage.Url; } set { EmptyImage.Url = value; } }
		#endregion

		[Category("Client-Side"), Description("Gets an object that lists the client-side events specific to the BootstrapBinaryImage."),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable, PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false)]
		new public BootstrapBinaryImageClientSideEvents ClientSideEvents {
			// This is a direct cast, so if the base ever returns a different client-side events
			// type it throws InvalidCastException rather than returning null.
			get { return (BootstrapBinaryImageClientSideEvents)base.ClientSideEvents; }
		}

		[Description("Provides access to the binary image editing settings."),
		Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true),
		AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public BootstrapBinaryImageEditingSettingsBase EditingSettings { get { return Properties.EditingSettings; } }

		#region IBootstrapEditorCssClassesOwner implementation
		/// <summary>
		/// The explicit interface member returns the same lazily created instance as the public
		/// CssClasses property, upcast to the base CSS-classes type.
		/// </summary>
		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses { get { return CssClasses; } }
		#endregion

		protected override Type GetLicenseType() {
			return typeof(BootstrapBinaryImage);
		}

		protected internal new BootstrapBinaryImageEditProperties Properties {
			// The cast holds because CreateProperties below always returns a
			// BootstrapBinaryImageEditProperties.
			get { return (BootstrapBinaryImageEditProperties)base.Properties; }
		}

		protected override EditPropertiesBase CreateProperties() {
			return new BootstrapBinaryImageEditProperties(this);
		}

		/// <summary>
		/// Whether a loading panel exists depends only on ShowLoadingImage.
		/// GetCreateClientObjectProperties also checks SettingsLoadingPanel.Enabled before sending
		/// any loading panel settings to the client.
		/// </summary>
		protected override bool HasLoadingPanel() {
			return base.ShowLoadingImage;
		}

		public override void RegisterStyleSheets() {
			// The base method is not called, so only the system CSS registered by
			// BootstrapRenderUtils is added to the page. Nothing from the inherited stylesheet
			// registration is added.
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}

		protected override void PrepareControlStyleCore(AppearanceStyleBase style) {
			// The base runs first, and then CssClass is assigned. Any class the base placed on the
			// style is replaced by the one from CssClasses, not combined with it.
			base.PrepareControlStyleCore(style);
			style.CssClass = CssClasses.GetBinaryImageCssClass();
		}

		protected internal BootstrapUploadControl CreateUploadControl() {
			// Returns a new upload control on every call; this method keeps no cached instance.
			return new BootstrapUploadControl();
		}

		/// <summary>
		/// Order matters here. The base editor scripts come first, then the shared Bootstrap
		/// scripts, then this control's own script resource.
		/// </summary>
		public override void RegisterEditorIncludeScripts() {
			base.RegisterEditorIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapBinaryImage), BSBinaryImageScriptResourceName);
		}

		protected override void CreateControlHierarchy() {
			// The base is not called, so the rendered tree is exactly one child: the Bootstrap
			// main control, which is given this control as its owner.
			this.Controls.Add(new BootstrapBinaryImageMainControl(this));
		}

		/// <summary>
		/// Left empty on purpose so the base preparation step does not run. Any styling work must
		/// happen inside the main control or PrepareControlStyleCore.
		/// </summary>
		protected override void PrepareControlHierarchy() {
		}

		protected override string GetClientObjectClassName() {
			// This is the name of the client-side class the base uses when it emits the client
			// object creation script for this control.
			return "dx.BootstrapClientBinaryImage";
		}

		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			// Example: if ShowLoadingImage is true but SettingsLoadingPanel.Enabled is false, no
			// loading panel properties are added. Only the base properties reach the client.
			if(HasLoadingPanel() && SettingsLoadingPanel.Enabled) {
				BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, HasLoadingDiv());
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Appends CssClasses to the base list so its state is saved and restored with the
			// control's view state. Reading CssClasses here also creates the object if it does not
			// exist yet.
			return ViewStateUtils.GetMergedStateManagedObjects(
				base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
		}
	}

	/// <summary>
	/// Validation settings for image uploads. It can be built from an upload control or from a
	/// properties owner; the owner-based constructor is the one used by
	/// BootstrapBinaryImageUploadSettings.
	/// </summary>
	public class BootstrapBinaryImageUploadValidationSettings : BinaryImageUploadValidationSettings {
		public BootstrapBinaryImageUploadValidationSettings(BootstrapUploadControl uploadControl)
			: base(uploadControl) {
		}

		protected internal BootstrapBinaryImageUploadValidationSettings(IPropertiesOwner owner)
			: base(owner) {
		}

		#region hide
		/// <summary>
		/// Hidden from designers and serialization; the getter still returns the base error style
		/// object.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		new public AppearanceStyleBase ErrorStyle { get { return base.ErrorStyle; } }
		#endregion
	}

	/// <summary>
	/// Upload settings whose validation settings are the Bootstrap subtype.
	/// CreateUploadValidationSettings supplies that subtype, passing along the same owner these
	/// settings were built with.
	/// </summary>
	public class BootstrapBinaryImageUploadSettings : BinaryImageUploadSettings {
		public BootstrapBinaryImageUploadSettings(IPropertiesOwner owner) : base(owner) { }

		[Description("Gets the upload validation settings.")]
		public new BootstrapBinaryImageUploadValidationSettings UploadValidationSettings {
			// Relies on CreateUploadValidationSettings below; without that override this direct
			// cast would throw InvalidCastException.
			get { return (BootstrapBinaryImageUploadValidationSettings)base.UploadValidationSettings; }
		}

		protected override BinaryImageUploadValidationSettings CreateUploadValidationSettings() {
			return new BootstrapBinaryImageUploadValidationSettings(Owner);
		}
	}

	/// <summary>
	/// Editing settings that swap in Bootstrap upload settings through CreateUploadSettings. Both
	/// constructors only forward to the base.
	/// </summary>
	public class BootstrapBinaryImageEditingSettingsBase : BinaryImageEditingSettings {
		public BootstrapBinaryImageEditingSettingsBase() : base() { }
		public BootstrapBinaryImageEditingSettingsBase(IPropertiesOwner owner) : base(owner) { }

		[Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true)]
		[Description("Provides access to the binary image upload settings.")]
		[AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapBinaryImageUploadSettings UploadSettings {
			// This cast works because CreateUploadSettings below creates the Bootstrap subtype,
			// using this object's owner.
			get { return (BootstrapBinaryImageUploadSettings)base.UploadSettings; }
		}

		protected override BinaryImageUploadSettings CreateUploadSettings() {
			return new BootstrapBinaryImageUploadSettings(Owner);
		}
	}

	/// <summary>
	/// Editing settings where editing is on by default.
	/// </summary>
	public class BootstrapBinaryImageEditingSettings : BootstrapBinaryImageEditingSettingsBase {
		public BootstrapBinaryImageEditingSettings() : base() { }
		public BootstrapBinaryImageEditingSettings(IPropertiesOwner owner) : base(owner) { }

		/// <summary>
		/// Sets the runtime default to true. The DefaultValue(true) attribute on Enabled matches
		/// it, so designers treat true as the default and leave it out of serialized markup.
		/// </summary>
		protected override bool GetDefaultEnabled() {
			return true;
		}
		[Description("Specifies if a binary image can be edited (uploaded) by end-users.")]
		[DefaultValue(true)]
		public override bool Enabled {
			get { return base.Enabled; }
			set { base.Enabled = value; }
		}
	}
	/// <summary>
	/// CSS-classes type for the plain image editor. It hides Caption and turns Control into an
	/// alias of Image.
	/// </summary>
	public class BootstrapImageCssClasses: BootstrapEditorCssClassesBase {
		public BootstrapImageCssClasses(ASPxWebControl control) : base(control) {}

		#region hide
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		new public string Caption { get { return base.Caption; } set { base.Caption = value; } }
		#endregion

		#region Redefined
		[ 
		Description("Gets or sets the name of the CSS class applied to the control's root element."), 
		AutoFormatEnable, DefaultValue(""), Localizable(false),
		NotifyParentProperty(true)
		]
		public override string Control { get { return Image; } set { Image = value; } }
		#endregion
	}
}
