/*
 * Wraps the general upload control in a Bootstrap-styled subclass. It swaps in Bootstrap-specific
 * button, validation and advanced-mode settings objects through the base class's factory methods,
 * then re-exposes them through typed properties that cast what the base class created. Many
 * appearance and layout properties of the base control stay in effect but are hidden from the
 * property grid, IntelliSense and designer serialization. When child controls are built, one main
 * child is created, chosen by ShowUI, and kept until the base class clears its fields. Rendering
 * registers the Bootstrap system stylesheet, the shared Bootstrap scripts and the control's own
 * script, and the CssClasses settings are merged into view state alongside the base state objects.
 */
using System;
using System.ComponentModel.Design;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Web.UI.HtmlControls;
using System.Drawing;
using System.Web.UI.WebControls;
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Toolbox, client-documentation, designer and license-provider attributes drive design-time
	/// behavior; the license provider named here pairs with the ValidateLicense call made in the
	/// constructor.
	/// </summary>
	[DXWebToolboxItem(true)]
	[DXClientDocumentationProviderWeb("BootstrapUploadControl")]
	[ToolboxTabName("DX.18.1: Bootstrap Controls")]
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapUploadControlDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	[LicenseProvider(typeof(BootstrapLicenseProvider))]
	public class BootstrapUploadControl : ASPxUploadControl, ISimpleRenderControl {
		/// <summary>
		/// Embedded resource name of the control's client script, passed to RegisterIncludeScript
		/// in RegisterIncludeScripts after the shared Bootstrap scripts are registered; it has to
		/// match the embedded resource's name exactly.
		/// </summary>
		protected internal const string BSUploadControlScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.Upload.js";

		/// <summary>
		/// Backing field for CssClasses; it stays null until the property is first read, so the
		/// settings object is only created on demand.
		/// </summary>
		BootstrapUploadControlCssClasses cssClasses = null;

		public BootstrapUploadControl(): base() {
			// Validates the license every time an instance is constructed, after the base
			// constructor has finished running.
			LicenseUtils.ValidateLicense(typeof(BootstrapUploadControl));
		}

		[AutoFormatEnable]
		[Category("Appearance")]
		[Description("Provides access to CSS classes applied to visual elements of the Upload Control.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		public virtual BootstrapUploadControlCssClasses CssClasses {
			get {
				// Lazy creation passes this control as owner. Because GetStateManagedObjects reads
				// this property, saving or loading view state also creates the instance even when
				// markup never set any CSS class.
				if(cssClasses == null) {
					cssClasses = new BootstrapUploadControlCssClasses(this);
				}
				return cssClasses;
			}
		}

		[NotifyParentProperty(true)]
		[Category("Settings")]
		[Description("Gets the settings of the browse button.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[AutoFormatEnable]
		public new BootstrapBrowseButtonProperties BrowseButton {
			// The cast succeeds only because CreateBrowseButtonProperties is overridden to return
			// the Bootstrap subclass; if that factory returned a plain BrowseButtonProperties,
			// this getter would throw InvalidCastException. The same pairing of factory and cast
			// holds for ValidationSettings, AdvancedModeSettings, RemoveButton, UploadButton and
			// CancelButton below.
			get { return (BootstrapBrowseButtonProperties)base.BrowseButton; }
		}

		[Category("Validation")]
		[Description("Gets the control's validation settings.")]
		[AutoFormatDisable]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		new public BootstrapUploadControlValidationSettings ValidationSettings {
			// Paired with CreateUploadControlValidationSettings; 'new' hides the base property so
			// markup and designers see the Bootstrap type rather than the base one.
			get { return (BootstrapUploadControlValidationSettings)base.ValidationSettings; }
		}

		[NotifyParentProperty(true)]
		[Category("Settings")]
		[Description("Gets the Advanced Upload Mode settings.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[AutoFormatDisable]
		public new BootstrapUploadAdvancedModeSettings AdvancedModeSettings {
			// Paired with CreateUploadAdvancedModeSettings; the object is the same one the base
			// class holds, only typed more narrowly.
			get { return (BootstrapUploadAdvancedModeSettings)base.AdvancedModeSettings; }
		}

		[Category("Settings")]
		[Description("Gets the settings of the remove button.")]
		[NotifyParentProperty(true)]
		[AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		new public BootstrapRemoveButtonProperties RemoveButton {
			// Paired with CreateRemoveButtonProperties, so the cast cannot fail while that factory
			// keeps returning the Bootstrap type.
			get { return (BootstrapRemoveButtonProperties)base.RemoveButton; }
		}

		[Category("Settings")]
		[Description("Gets the settings of the upload button.")]
		[NotifyParentProperty(true)]
		[AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		new public BootstrapUploadButtonProperties UploadButton {
			// Paired with CreateUploadButtonProperties; changes made through this property affect
			// the base class's upload button settings directly.
			get { return (BootstrapUploadButtonProperties)base.UploadButton; }
		}

		[Category("Settings")]
		[Description("Gets the settings of the cancel button.")]
		[NotifyParentProperty(true)]
		[AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		new public BootstrapCancelButtonProperties CancelButton {
			// Paired with CreateCancelButtonProperties, like the other typed button properties
			// above.
			get { return (BootstrapCancelButtonProperties)base.CancelButton; }
		}

		/// <summary>
		/// Holds the single main child built in CreateControlHierarchy, either the visible variant
		/// or the hidden-UI variant; ClearControlFields resets it to null so a rebuild starts
		/// without a stale reference.
		/// </summary>
		protected Internal.BootstrapMainUploadControlBase UploadControl { get; set; }

		#region Hidden properties
		/// <summary>
		/// Each property in this region forwards to the base member unchanged; the attributes only
		/// remove it from the property grid, IntelliSense and designer serialization, so values set
		/// in code still reach the base control. Getter-only entries such as Border or Font return
		/// the base object itself, so its sub-properties remain writable through it.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new int Size {
			get {
				return base.Size;
			}
			set {
				base.Size = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override string Theme {
			get {
				return base.Theme;
			}
			set {
				base.Theme = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssFilePath {
			get {
				return base.CssFilePath;
			}
			set {
				base.CssFilePath = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssPostfix {
			get {
				return base.CssPostfix;
			}
			set {
				base.CssPostfix = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BackColor {
			get {
				return base.BackColor;
			}
			set {
				base.BackColor = value;
			}
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BackgroundImage BackgroundImage {
			get {
				return base.BackgroundImage;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border {
			get {
				return base.Border;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom {
			get {
				return base.BorderBottom;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft {
			get {
				return base.BorderLeft;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight {
			get {
				return base.BorderRight;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop {
			get {
				return base.BorderTop;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BorderColor {
			get {
				return base.BorderColor;
			}
			set {
				base.BorderColor = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderStyle BorderStyle {
			get {
				return base.BorderStyle;
			}
			set {
				base.BorderStyle = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Unit BorderWidth {
			get {
				return base.BorderWidth;
			}
			set {
				base.BorderWidth = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override FontInfo Font {
			get {
                return base.Font;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor {
			get {
				return base.ForeColor;
			}
			set {
				base.ForeColor = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Localizable(false)]
		public override string CssClass {
			get {
				return base.CssClass;
			}
			set {
				base.CssClass = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override string Cursor {
			get {
				return base.Cursor;
			}
			set {
				base.Cursor = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public Paddings Paddings {
			get {
				return base.Paddings;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool AccessibilityCompliant {
			get { return base.AccessibilityCompliant; }
			set { base.AccessibilityCompliant = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new ImagePropertiesEx ClearFileSelectionImage {
			get { return base.ClearFileSelectionImage; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new UploadControlNullTextStyle NullTextStyle {
			get { return base.NullTextStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new UploadControlTextBoxStyle TextBoxStyle {
			get { return base.TextBoxStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new UploadControlBrowseButtonStyle BrowseButtonStyle {
			get { return base.BrowseButtonStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new UploadControlButtonStyle ButtonStyle {
			get { return base.ButtonStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new ProgressStyle ProgressBarStyle {
		    get { return base.ProgressBarStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new ProgressBarIndicatorStyle ProgressBarIndicatorStyle {
			get { return base.ProgressBarIndicatorStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new UploadControlDropZoneStyle DropZoneStyle {
			get { return base.DropZoneStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new UploadControlFileListStyle FileListStyle {
			get { return base.FileListStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new DisabledStyle DisabledStyle {
			get { return base.DisabledStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new AddButtonProperties AddButton {
			get { return base.AddButton; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new AddUploadButtonsHorizontalPosition AddUploadButtonsHorizontalPosition {
			get { return base.AddUploadButtonsHorizontalPosition; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit AddUploadButtonsSpacing {
			get { return base.AddUploadButtonsSpacing; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit ButtonSpacing {
			get { return base.ButtonSpacing; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit CancelButtonSpacing {
			get { return base.CancelButtonSpacing; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new CancelButtonHorizontalPosition CancelButtonHorizontalPosition {
			get { return base.CancelButtonHorizontalPosition; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new string ImageFolder {
			get { return base.ImageFolder; }
            set { base.ImageFolder = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new bool Native {
			get { return base.Native; }
			set { base.Native = value; }
		}
		/// <summary>
		/// Setting this still stores the value in the base control, but GetFileInputSpacing below
		/// ignores it and always reports zero pixels.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit FileInputSpacing {
			get { return base.FileInputSpacing; }
			set { base.FileInputSpacing = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		new public Unit RemoveButtonSpacing {
			get { return base.RemoveButtonSpacing; }
			set { base.RemoveButtonSpacing = value;  }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new DefaultBoolean RightToLeft {
			get { return base.RightToLeft; }
			set { base.RightToLeft = value;  }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new bool ShowAddRemoveButtons {
			get { return base.ShowAddRemoveButtons; }
			set { base.ShowAddRemoveButtons = value;  }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		new public string SpriteCssFilePath {
			get { return base.SpriteCssFilePath; }
			set { base.SpriteCssFilePath = value;  }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		new public string SpriteImageUrl {
			get { return base.SpriteImageUrl; }
			set { base.SpriteImageUrl = value;  }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit Height {
			get { return base.Height; }
			set { base.Height = value;  }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new int FileInputCount {
			get { return base.FileInputCount; }
			set { base.FileInputCount = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new ImagesBase ParentImages {
			get { return base.ParentImages; }
			set { base.ParentImages = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new StylesBase ParentStyles {
			get { return base.ParentStyles; }
			set { base.ParentStyles = value;  }
		}
		#endregion

		/// <summary>
		/// Returns a fixed 0px no matter what FileInputSpacing holds, so wherever spacing between
		/// file inputs is read through this method the stored value has no effect.
		/// </summary>
		protected internal override Unit GetFileInputSpacing() {
			return Unit.Pixel(0);
		}
		protected override void ClearControlFields() {
			// Calls the base first so its own fields are reset, then drops the reference to the
			// child built in CreateControlHierarchy.
			base.ClearControlFields();
			UploadControl = null;
		}
		protected override void CreateControlHierarchy() {
			// ShowUI picks between the visible main control and the hidden-UI variant; both
			// receive this control as owner, and either way this method adds exactly one child.
			if(ShowUI)
				UploadControl = new BootstrapMainUploadControl(this);
			else
				UploadControl = new BootstrapMainUploadControlHiddenUI(this);
			// Adding the child to Controls puts it into the page's control tree, so it is rendered
			// and takes part in the page lifecycle with this control.
			Controls.Add(UploadControl);
		}
		/// <summary>
		/// The base class builds its settings objects through these factories; each returns a
		/// Bootstrap subclass owned by this control, and the typed properties above cast to exactly
		/// these types, so a factory and its matching property must change together.
		/// </summary>
		protected internal override BrowseButtonProperties CreateBrowseButtonProperties() {
			return new BootstrapBrowseButtonProperties(this);
		}
		protected internal override UploadAdvancedModeSettings CreateUploadAdvancedModeSettings() {
			return new BootstrapUploadAdvancedModeSettings(this);
		}
		protected internal override UploadControlValidationSettings CreateUploadControlValidationSettings() {
			return new BootstrapUploadControlValidationSettings(this);
		}
		protected internal override RemoveButtonProperties CreateRemoveButtonProperties() {
			return new BootstrapRemoveButtonProperties(this);
		}
		protected internal override CancelButtonProperties CreateCancelButtonProperties() {
			return new BootstrapCancelButtonProperties(this);
		}
		protected internal override UploadButtonProperties CreateUploadButtonProperties() {
			return new BootstrapUploadButtonProperties(this);
		}
		public override void RegisterStyleSheets() {
			// Does not call the base implementation, so this method registers only the Bootstrap
			// system stylesheet for the page, passing along whether the control is in design mode.
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		protected override void RegisterIncludeScripts() {
			// Registration order: the base control's include scripts first, then the shared
			// Bootstrap base scripts, then this control's own script from the embedded resource,
			// so the control's script is registered after both of those.
			base.RegisterIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapUploadControl), BSUploadControlScriptResourceName);
		}
		protected override bool IsStateIncludeScriptEnabled() {
			// Ties inclusion of the state script to whether scripts are enabled at all for this
			// control, instead of the base class's rule.
			return IsScriptEnabled();
		}
		protected override string GetClientObjectClassName() {
			// Name of the client-side class used for this control's client object, replacing the
			// class name the base upload control supplies.
			return "dx.BootstrapClientUploadControl";
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Appends CssClasses to the base state-managed objects so the CSS class settings are
			// tracked, saved and restored with view state; reading CssClasses here creates the
			// settings object if it was still null.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
		}
	}
}
