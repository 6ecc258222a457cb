/*
 * Adapts the base dropdown editor to Bootstrap rendering. It swaps in Bootstrap properties and CSS
 * class settings, builds a single BootstrapDropDownEditControl as its child, and registers
 * Bootstrap stylesheets and scripts in place of themed ones. The appearance members it inherits
 * still forward to the base, but designers, IntelliSense and markup serialization no longer show
 * them. CSS class settings travel two ways: GetStateManagedObjects merges them into view state,
 * and GetCreateClientObjectProperties sends them to the browser-side object. FindControl looks
 * inside the dropdown window's template container, and it depends on CreateControlHierarchy having
 * put the inner control at index zero.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.Web;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using System.ComponentModel;
	using System.Drawing;
	using System.Drawing.Design;
	using DevExpress.Utils;
	using DevExpress.Utils.Design;
	using DevExpress.Web.ASPxEditors;
	using DevExpress.Web.Bootstrap.Client.Web;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Localization;
	using DevExpress.Web.Internal;
	using DevExpress.Utils.Html.Internal;
	using static DevExpress.Web.Internal.RenderUtils;

	[
	ToolboxTabName("DX.18.1: Bootstrap Controls"),
	Designer("DevExpress.Web.Bootstrap.Design.BootstrapDropDownEditDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	DXWebToolboxItem(true),
	LicenseProvider(typeof(BootstrapLicenseProvider)),	
	DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapDropDown")
	]
	public class BootstrapDropDownEdit : ASPxDropDownEdit, DevExpress.Web.Internal.ISimpleRenderControl,
		IBootstrapEditorCssClassesOwner {
		/// <summary>
		/// Embedded script resource registered under this type in RegisterEditorIncludeScripts,
		/// after the base, popup utility and Bootstrap base scripts have been registered.
		/// </summary>
		protected internal const string BSDropDownEditScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.DropDownEdit.js";

		/// <summary>
		/// Backing field for CssClasses. It stays null until the getter first runs, but
		/// GetStateManagedObjects reads that getter, so the field is created whenever view state is
		/// tracked.
		/// </summary>
		BootstrapDropDownEditCssClasses cssClasses;
		public BootstrapDropDownEdit()
			: base() {
				// The license check runs on every construction and passes this class's type, the
				// same type that GetLicenseType reports.
				DevExpress.Web.Internal.LicenseUtils.ValidateLicense(typeof(BootstrapDropDownEdit));
		}
		#region Properties

		#region Render Properties

		#region CssClasses
		/// <summary>
		/// Created on first read and never replaced after that, so callers may keep the returned
		/// instance. The same object is returned through IBootstrapEditorCssClassesOwner, merged
		/// into view state and serialized for the client.
		/// </summary>
		[
		Category("Appearance"),
		Description("Provides access to CSS classes applied to visual elements of the Dropdown Edit control."),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public virtual BootstrapDropDownEditCssClasses CssClasses {
			get {
				if(cssClasses == null)
					cssClasses = new BootstrapDropDownEditCssClasses(this);
				return cssClasses;
			}
		}
		#endregion

		/// <summary>
		/// Has no field of its own: reads and writes go straight to the
		/// BootstrapDropDownEditProperties instance. GetCreateClientObjectProperties sends the
		/// value to the client only when it is false, so the default true adds nothing.
		/// </summary>
		[
		Category("Layout"),
		Description("Gets or sets a value that specifies whether the drop down window's width is calculated automatically."),
		AutoFormatEnable,
		DefaultValue(true)]
		public bool DropDownAutoWidth {
			get { return Properties.DropDownAutoWidth; }
			set { Properties.DropDownAutoWidth = value; }
		}

		/// <summary>
		/// Overridden so the type reported for licensing is this class, matching the type the
		/// constructor validates.
		/// </summary>
		protected override Type GetLicenseType() {
			return typeof(BootstrapDropDownEdit);
		}

		#region  Hidden properties

		/// <summary>
		/// Re-declared with a narrower type. The cast assumes the base collection is a
		/// BootstrapEditButtonCollection and throws InvalidCastException otherwise. ClearButton,
		/// DropDownButton, HelpTextSettings and ValidationSettings below use the same cast pattern.
		/// </summary>
		[
		Category("Settings"),
		Description("Gets the collection of editor buttons."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)),
		AutoFormatDisable,
		PersistenceMode(PersistenceMode.InnerProperty),
		]
		public new BootstrapEditButtonCollection Buttons { get { return (BootstrapEditButtonCollection)base.Buttons; } }

		[Category("Settings"),
		Description("Gets the settings of the editor's Clear button."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapClearButton ClearButton { get { return (BootstrapClearButton)base.ClearButton; } }
		
		[Category("Settings"),
		Description("Gets the settings of the editor's drop down button."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapDropDownButton DropDownButton { get { return (BootstrapDropDownButton)base.DropDownButton; } }

		[
		Category("Settings"),
		Description("Provides access to an editor's help text settings."),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapTextEditHelpSettings HelpTextSettings { get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; } }

		/// <summary>
		/// Unlike the cast-based members around it, this reads the settings object directly from
		/// the Bootstrap properties. It has no setter, so callers change members of the returned
		/// object.
		/// </summary>
		[
		Category("Settings"),
		Description("Provides access to the editor caption settings."),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapEditorCaptionSettings CaptionSettings {
			get { return Properties.CaptionSettings; }
		}

		[
		Category("Validation"),
		Description("Gets the editor's validation settings."),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }


		/// <summary>
		/// From here to the end of the region, each member forwards to the base unchanged.
		/// Browsable(false) keeps it out of the property grid, EditorBrowsable Never keeps it out
		/// of IntelliSense, and the Hidden serialization setting keeps it out of markup. Values
		/// assigned in code still reach the base.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string Theme { get { return base.Theme; } set { base.Theme = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override BorderWrapper Border { get { return base.Border; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Border BorderBottom { get { return base.BorderBottom; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Border BorderLeft { get { return base.BorderLeft; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Border BorderRight { get { return base.BorderRight; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Border BorderTop { get { return base.BorderTop; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Color BorderColor { get { return base.BorderColor; } set { base.BorderColor = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override BorderStyle BorderStyle { get { return base.BorderStyle; } set { base.BorderStyle = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Unit BorderWidth { get { return base.BorderWidth; } set { base.BorderWidth = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override FontInfo Font { get { return base.Font; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; } }

		/// <summary>
		/// Besides being hidden, this is marked non-localizable, so resource generation does not
		/// pick up the class name.
		/// </summary>
		[LocalizableAttribute(false)]
		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string Cursor { get { return base.Cursor; } set { base.Cursor = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new EditorCaptionCellStyle CaptionCellStyle { get { return base.CaptionCellStyle; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new EditorCaptionStyle CaptionStyle { get { return base.CaptionStyle; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override bool EnableFocusedStyle { get { return base.EnableFocusedStyle; } set { base.EnableFocusedStyle = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new HelpTextStyle HelpTextStyle { get { return base.HelpTextStyle; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new string ImageFolder { get { return base.ImageFolder; } set { base.ImageFolder = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override EditorDecorationStyle NullTextStyle { get { return base.NullTextStyle; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new int Spacing { get { return base.Spacing; } set { base.Spacing = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new EditButtonStyle ButtonStyle { get { return base.ButtonStyle; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		PersistenceMode(PersistenceMode.Attribute)
		]
		public new ButtonImageProperties ButtonEditEllipsisImage { get { return base.ButtonEditEllipsisImage; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new Paddings Paddings { get { return base.Paddings; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new bool AccessibilityCompliant { get { return base.AccessibilityCompliant; } set { base.AccessibilityCompliant = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new DevExpress.Utils.DefaultBoolean RightToLeft { get { return base.RightToLeft; } set { base.RightToLeft = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new EditorRootStyle RootStyle { get { return base.RootStyle; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new string SpriteCssFilePath { get { return base.SpriteCssFilePath; } set { base.SpriteCssFilePath = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new string SpriteImageUrl { get { return base.SpriteImageUrl; } set { base.SpriteImageUrl = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new HorizontalAlign HorizontalAlign { get { return base.HorizontalAlign; } set { base.HorizontalAlign = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new Unit Height { get { return base.Height; } set { base.Height = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override bool Native { get { return base.Native; } set { base.Native = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new bool AutoResizeWithContainer { get { return base.AutoResizeWithContainer; } set { base.AutoResizeWithContainer = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new CustomButtonsPosition CustomButtonsPosition { get { return base.CustomButtonsPosition; } set { base.CustomButtonsPosition = value; } }
		
		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public Unit DropDownWindowHeight { get { return base.DropDownWindowHeight; } set { base.DropDownWindowHeight = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new Unit DropDownWindowWidth { get { return base.DropDownWindowWidth; } set { base.DropDownWindowWidth = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new DropDownWindowStyle DropDownWindowStyle { get { return base.DropDownWindowStyle; } }

		[
			EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new AnimationType AnimationType { get { return base.AnimationType; } set { base.AnimationType = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new PopupHorizontalAlign PopupHorizontalAlign { get { return base.PopupHorizontalAlign; } set { base.PopupHorizontalAlign = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new PopupVerticalAlign PopupVerticalAlign { get { return base.PopupVerticalAlign; } set { base.PopupVerticalAlign = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new DevExpress.Utils.DefaultBoolean RenderIFrameForPopupElements { get { return base.RenderIFrameForPopupElements; } set { base.RenderIFrameForPopupElements = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new bool ShowShadow { get { return base.ShowShadow; } set { base.ShowShadow = value; } }

		[
			EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }

		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		#endregion

		#endregion

		#region Property Redirects

		/// <summary>
		/// Narrows base.Properties to the type that CreateProperties produces. The cast holds only
		/// as long as CreateProperties keeps returning BootstrapDropDownEditProperties.
		/// </summary>
		protected internal new BootstrapDropDownEditProperties Properties { get { return (BootstrapDropDownEditProperties)base.Properties; } }
		#endregion

		#endregion
		#region Protected properties

		/// <summary>
		/// Supplies the properties object. Returning the Bootstrap subclass is what makes the casts
		/// in Properties, and the reads in CaptionSettings and DropDownAutoWidth, valid.
		/// </summary>
		protected override EditPropertiesBase CreateProperties() {
			return new BootstrapDropDownEditProperties(this);
		}
		#endregion
		#region Internal members
		/// <summary>
		/// Re-exposes the protected base helper as protected internal so classes in this assembly
		/// can call it. GetActualCaption below does the same.
		/// </summary>
		protected internal bool IsButtonEnabled(EditButton button) {
			return base.IsButtonEnabled(button);
		}
		protected internal string GetActualCaption() {
			return base.GetActualCaption();
		}
		/// <summary>
		/// Returns an empty string, not null, when the mark is hidden, so callers can concatenate
		/// the result directly. Otherwise it returns the caption setting's text, whose declared
		/// default is "*".
		/// </summary>
		protected internal string GetRequiredMark() {
			if(!ShowRequiredMark())
				return "";

			return CaptionSettings.RequiredMark;
		}
		/// <summary>
		/// Mirrors GetRequiredMark, but for the optional mark, whose declared default is
		/// "(optional)".
		/// </summary>
		protected internal string GetOptionalMark() {
			if(!ShowOptionalMark())
				return "";

			return CaptionSettings.OptionalMark;
		}
		#endregion
		#region Overloads
		/// <summary>
		/// Does not call the base, so only the Bootstrap system CSS is registered, with DesignMode
		/// passed through.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		/// <summary>
		/// The order is: base editor scripts, then popup utilities, then Bootstrap base scripts,
		/// then this control's own resource last.
		/// </summary>
		public override void RegisterEditorIncludeScripts() {
			base.RegisterEditorIncludeScripts();
			RegisterPopupUtilsScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapDropDownEdit), BSDropDownEditScriptResourceName);
		}
		/// <summary>
		/// Runs after the base has filled its entries. cssClasses is always added as the client
		/// form of CssClasses; dropDownAutoWidth is added only for false.
		/// </summary>
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			properties.Add("cssClasses", CssClasses.GetClientCssClasses());
			if(!DropDownAutoWidth)
				properties.Add("dropDownAutoWidth", false);
		}

		/// <summary>
		/// Searches the dropdown window template first, so IDs inside the template resolve from the
		/// editor itself. The standard lookup runs only when there is no template, no dropdown
		/// window, no container, or no match inside the container.
		/// </summary>
		public override Control FindControl(string id) {
			if(DropDownWindowTemplate != null) {
				// Must run before Controls[0] is read, because the inner control exists only after
				// CreateControlHierarchy.
				EnsureChildControls();
				// The cast relies on CreateControlHierarchy having added this control first; any
				// other control at index 0 would throw InvalidCastException.
				var maincontrol = (BootstrapDropDownEditControl)Controls[0];
				WebControl dropdown = maincontrol.DropDownWindowControl;
				if(dropdown != null) {
					TemplateContainerBase container = dropdown.FindControl(GetDropDownWindowTemplateContainerID()) as TemplateContainerBase;
					if(container != null) {
						Control control = container.FindControl(id);
						if(control != null)
							return control;
					}
				}
			}
			return base.FindControl(id);
		}
		/// <summary>
		/// Builds the whole visual tree as one child that receives this editor. FindControl depends
		/// on that child being Controls[0].
		/// </summary>
		protected override void CreateControlHierarchy() {
			Controls.Add(new BootstrapDropDownEditControl(this));
		}
		/// <summary>
		/// The body is empty and does not call the base, so none of the base dropdown preparation
		/// happens for this control.
		/// </summary>
		protected override void PrepareDropDownControlHierarchy() {
		}
		/// <summary>
		/// Client object class name reported for this control instead of the base editor's.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientDropDownEdit";
		}
		/// <summary>
		/// Adds CssClasses to the objects saved in view state, so CSS class values set at run time
		/// persist across postbacks. Reading the property here creates it if needed.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
		}
		#endregion
		#region IBootstrapEditorCssClassesOwner

		/// <summary>
		/// Explicit interface implementation that returns the same lazily created instance as the
		/// public CssClasses property.
		/// </summary>
		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses {
			get { return CssClasses; }
		}
		#endregion

	}
}
