/*
 * Bootstrap-styled check box editor built on ASPxCheckBox. The constructor validates the license,
 * CreateProperties supplies the BootstrapCheckBoxProperties that Properties and CaptionSettings
 * cast back to, and CreateControlHierarchy hands all markup to a single BootstrapCheckBoxControl
 * child. Many inherited members are re-declared only to hide them from the property grid,
 * IntelliSense and designer serialization. CssClasses and SettingsBootstrap are created on first
 * read and joined to view state through GetStateManagedObjects. The client object gets allowGrayed
 * and indeterminate only when true, and allowGrayedByClick only when false.
 */
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.ComponentModel;
using System.Drawing;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	[
	DevExpress.Utils.ToolboxTabName("DX.18.1: Bootstrap Controls"),
	DXWebToolboxItem(true), Designer("DevExpress.Web.Bootstrap.Design.BootstrapCheckBoxDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	DXClientDocumentationProviderWeb("BootstrapCheckBox"),
	LicenseProvider(typeof(Internal.BootstrapLicenseProvider))]
	public class BootstrapCheckBox : DevExpress.Web.ASPxCheckBox, ISimpleRenderControl, IBootstrapEditorCssClassesOwner {
		#region static

		/// <summary>
		/// Embedded script name that RegisterEditorIncludeScripts registers against this type, so
		/// the name has to match the resource exactly or the script is not found.
		/// </summary>
		protected internal const string BSCheckEditScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.CheckEdit.js";

		#endregion

		/// <summary>
		/// Null until CssClasses is first read; after that the same instance is kept, so classes
		/// set on it survive for the life of the control.
		/// </summary>
		private BootstrapCheckBoxCssClasses cssClasses;
		/// <summary>
		/// Null until SettingsBootstrap is first read; BootstrapCheckBoxControl reads InlineMode
		/// from it, which creates it during rendering if nothing did earlier.
		/// </summary>
		private BootstrapCheckboxAndRadioBootstrapSpecificSettings settingsBootstrap;

		/// <summary>
		/// The base constructor runs first, then the license check runs on every new instance,
		/// including designer-created ones.
		/// </summary>
		public BootstrapCheckBox() : base() {
			LicenseUtils.ValidateLicense(typeof(BootstrapCheckBox));
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable,
		Category("Appearance"),
		Description("Provides access to CSS classes applied to visual elements of the Check Box control.")
		]
		public BootstrapCheckBoxCssClasses CssClasses {
			// Lazy creation keeps one instance per control; GetStateManagedObjects also reads this
			// property, so the object always exists once view state is handled.
			get {
				if(cssClasses == null)
					cssClasses = new BootstrapCheckBoxCssClasses(this);
				return cssClasses;
			}
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty),
		Category("Appearance"),
		Description("Provides access to the BootstrapCheckBox control's rendering settings affecting features specific to the Bootstrap framework.")
		]
		public BootstrapCheckboxAndRadioBootstrapSpecificSettings SettingsBootstrap {
			// Same lazy pattern as CssClasses: the first read creates the settings object with
			// this control as owner, and later reads return that same object.
			get {
				if(settingsBootstrap == null)
					settingsBootstrap = new BootstrapCheckboxAndRadioBootstrapSpecificSettings(this);
				return settingsBootstrap;
			}
		}

		/// <summary>
		/// Read by BootstrapCheckBoxControl: the label text is hidden only when this is true and
		/// GetText returns null or empty. No code in this class sets it.
		/// </summary>
		protected internal bool HideTextOnEmptyLabel { get; set; }
		/// <summary>
		/// When true, the child control reports the input ID "I", the same value
		/// GetAssociatedControlIDSuffix returns; when false, it reports an empty ID.
		/// </summary>
		protected internal bool HasExternalLabel { get; set; }
		[
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable,
		Description("Gets the editor's validation settings."),
		Category("Validation")
		]
		public new BootstrapEditorValidationSettings ValidationSettings {
			// Hard cast of the inherited settings object; if the base ever returned another type,
			// reading this property would throw InvalidCastException.
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}
		/// <summary>
		/// Comes from Properties, which is the BootstrapCheckBoxProperties built in
		/// CreateProperties; hidden from the designer and never serialized.
		/// </summary>
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapEditorCaptionSettings CaptionSettings { get { return Properties.CaptionSettings; } }

		/// <summary>
		/// From here through ToggleSwitchDisplayMode, each member only forwards to the base one.
		/// The attributes keep these classic appearance and layout settings out of the property
		/// grid, IntelliSense and markup, so styling goes through CssClasses and SettingsBootstrap.
		/// Code that still sets them reaches the base values unchanged.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool ReadOnly { get { return base.ReadOnly; } set { base.ReadOnly = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Theme { get { return base.Theme; } set { base.Theme = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderWrapper Border { get { return base.Border; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderTop { get { return base.BorderTop; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BorderColor { get { return base.BorderColor; } set { base.BorderColor = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderStyle BorderStyle { get { return base.BorderStyle; } set { base.BorderStyle = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit BorderWidth { get { return base.BorderWidth; } set { base.BorderWidth = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FontInfo Font { get { return base.Font; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), Localizable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Cursor { get { return base.Cursor; } set { base.Cursor = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override InternalCheckBoxImageProperties CheckedImage { get { return base.CheckedImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override InternalCheckBoxImageProperties UncheckedImage { get { return base.UncheckedImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override InternalCheckBoxImageProperties GrayedImage { get { return base.GrayedImage; } }
		/// <summary>
		/// Declared with new rather than override, so the hiding attributes apply only when the
		/// control is seen as BootstrapCheckBox; through a base-typed reference the base member is
		/// used as is.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorRootStyle RootStyle { get { return base.RootStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle CheckBoxFocusedStyle { get { return base.CheckBoxFocusedStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle CheckBoxStyle { get { return base.CheckBoxStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string SpriteCssFilePath { get { return base.SpriteCssFilePath; } set { base.SpriteCssFilePath = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string SpriteImageUrl { get { return base.SpriteImageUrl; } set { base.SpriteImageUrl = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string ImageFolder { get { return base.ImageFolder; } set { base.ImageFolder = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool AccessibilityCompliant { get { return base.AccessibilityCompliant; } set { base.AccessibilityCompliant = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new RepeatLayout Layout { get { return base.Layout; } set { base.Layout = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool Native { get { return base.Native; } set { base.Native = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DefaultBoolean RightToLeft { get { return base.RightToLeft; } set { base.RightToLeft = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TextAlign TextAlign { get { return base.TextAlign; } set { base.TextAlign = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit TextSpacing { get { return base.TextSpacing; } set { base.TextSpacing = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DefaultBoolean Wrap { get { return base.Wrap; } set { base.Wrap = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit Height { get { return base.Height; } set { base.Height = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ToggleSwitchDisplayMode ToggleSwitchDisplayMode { get { return base.ToggleSwitchDisplayMode; } set { base.ToggleSwitchDisplayMode = value; } }

		/// <summary>
		/// Reports this class rather than the base one, so license checks match the type the
		/// constructor validates.
		/// </summary>
		protected override System.Type GetLicenseType() {
			return typeof(BootstrapCheckBox);
		}

		/// <summary>
		/// The cast holds because CreateProperties below creates the properties object as
		/// BootstrapCheckBoxProperties.
		/// </summary>
		protected internal new BootstrapCheckBoxProperties Properties { get { return (BootstrapCheckBoxProperties)base.Properties; } }
		protected override EditPropertiesBase CreateProperties() {
			return new BootstrapCheckBoxProperties(this);
		}

		/// <summary>
		/// Replaces the base stylesheet registration entirely, with no base call, and registers
		/// only the Bootstrap system CSS, telling it whether the page is in design mode.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		/// <summary>
		/// Order matters here: the base editor scripts go in first, then the shared Bootstrap
		/// scripts, then this control's own CheckEdit script.
		/// </summary>
		public override void RegisterEditorIncludeScripts() {
			base.RegisterEditorIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			this.RegisterIncludeScript(typeof(BootstrapCheckBox), BSCheckEditScriptResourceName);
		}
		/// <summary>
		/// The base hierarchy is not built; the whole rendered output comes from this one child.
		/// </summary>
		protected override void CreateControlHierarchy() {
			Controls.Add(new BootstrapCheckBoxControl(this));
		}
		/// <summary>
		/// Intentionally empty: attributes, CSS classes and visibility are applied by
		/// BootstrapCheckBoxControl.PrepareControlHierarchy on the inner control instead.
		/// </summary>
		protected override void PrepareControlHierarchy() {
		}
		/// <summary>
		/// The posted input is named by the control's UniqueID, so the submitted value is keyed by
		/// the same ID the page uses for this control.
		/// </summary>
		protected internal override string GetInputName() {
			return this.UniqueID;
		}
		/// <summary>
		/// The client-side object for this control is created from this class name.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientCheckBox";
		}
		/// <summary>
		/// Adds flags on top of the base properties only in the non-plain cases. For example, with
		/// AllowGrayed true, AllowGrayedByClick true and CheckState Indeterminate, it adds
		/// allowGrayed and indeterminate but leaves out allowGrayedByClick.
		/// </summary>
		protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			if(AllowGrayed)
				properties.Add("allowGrayed", true);
			if(!AllowGrayedByClick)
				properties.Add("allowGrayedByClick", false);
			if(CheckState == CheckState.Indeterminate)
				properties.Add("indeterminate", true);
		}
		/// <summary>
		/// This suffix is the same literal the child controls return as InputID when
		/// HasExternalLabel is set, so both point to the same inner input.
		/// </summary>
		protected internal override string GetAssociatedControlIDSuffix() {
			return "I"; 
		}
		/// <summary>
		/// Adds CssClasses and SettingsBootstrap after the base objects. Their state is saved and
		/// loaded in this array order, so the order has to stay the same between requests.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[]{CssClasses, SettingsBootstrap});
		}

		/// <summary>
		/// Explicit interface member that returns the same lazily created CssClasses instance, seen
		/// as its base type.
		/// </summary>
		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses {
			get { return CssClasses; }
		}
	}
}
