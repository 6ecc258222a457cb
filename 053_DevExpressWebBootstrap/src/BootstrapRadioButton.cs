/*
 * Provides a Bootstrap-styled radio button built on ASPxRadioButton. It checks the license when
 * constructed, supplies its own properties object, and renders through one child control. Many
 * inherited appearance and layout members are re-declared only to hide them from designers,
 * IntelliSense and serialization, and each still forwards to the base value. CssClasses and
 * SettingsBootstrap are created on first read and then join view-state tracking through
 * GetStateManagedObjects. At render time, GetInputName builds the HTML input name from UniqueID
 * and GroupName, and GetCreateClientObjectProperties passes the grayed and indeterminate flags to
 * the client object.
 */
using System;
using System.Collections;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Drawing;
using System.ComponentModel;
using System.Security.Permissions;

namespace DevExpress.Web.Bootstrap {
	#region BootstrapRadioButton
	/// <summary>
	/// Design-time metadata: the designer type, the license provider, the toolbox item and tab, and
	/// the client documentation provider name.
	/// </summary>
	[
	Designer("DevExpress.Web.Bootstrap.Design.BootstrapCheckBoxDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	LicenseProvider(typeof(DevExpress.Web.Bootstrap.Internal.BootstrapLicenseProvider)),
	DXWebToolboxItem(true),
	DevExpress.Utils.ToolboxTabName("DX.18.1: Bootstrap Controls"),
	DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapRadioButton")
	]
	public class BootstrapRadioButton : ASPxRadioButton, DevExpress.Web.Internal.ISimpleRenderControl, Internal.IBootstrapEditorCssClassesOwner {
		#region Inner Properties
		/// <summary>
		/// Stays null until the CssClasses getter first runs; after that the same instance is
		/// reused.
		/// </summary>
		BootstrapRadioButtonCssClasses cssClasses;
		/// <summary>
		/// Created on demand by SettingsBootstrap, in the same way as cssClasses.
		/// </summary>
		BootstrapCheckboxAndRadioBootstrapSpecificSettings settingsBootstrap;
		#endregion
		public BootstrapRadioButton()
			: base() {
			// The base constructor runs first, then the license is checked against this exact
			// type, so a subclass is still checked as BootstrapRadioButton.
			DevExpress.Web.Internal.LicenseUtils.ValidateLicense(typeof(BootstrapRadioButton));
		}
		#region outer properties
		#region ValidationSettings
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Category("Validation")]
		[Description("Gets the editor's validation settings.")]
		[AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }
		#endregion
		#region CssClasses
		[AutoFormatEnable]
		[Category("Appearance"),
		 PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		[Description("Provides access to CSS classes applied to visual elements of the Radio Button control.")]
		public BootstrapRadioButtonCssClasses CssClasses {
			get {
				// Created on the first read with this control as its owner, then cached. Markup
				// persistence, view state and the interface member therefore all see one instance.
				return cssClasses == null ? cssClasses = new BootstrapRadioButtonCssClasses(this) : cssClasses;
			}
		}
		#endregion
		#region SettingsBootstrap
		[AutoFormatEnable]
		[Category("Appearance"),
		 PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		[Description("Provides access to the BootstrapRadioButton's rendering settings affecting features specific to the Bootstrap framework.")]
		public BootstrapCheckboxAndRadioBootstrapSpecificSettings SettingsBootstrap {
			get {
				// Uses the same lazy pattern as CssClasses. GetStateManagedObjects reads this
				// property, so the object exists before view state is tracked.
				if(settingsBootstrap == null)
					settingsBootstrap = new BootstrapCheckboxAndRadioBootstrapSpecificSettings(this);

				return settingsBootstrap;
			}
		}
		#endregion
		#endregion
		#region Hidden Properties
		/// <summary>
		/// Every member down to ParentStyles forwards unchanged to the base or to Properties. The
		/// attributes only keep these members out of the property grid, IntelliSense and designer
		/// serialization.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public BootstrapEditorCaptionSettings CaptionSettings {
			// The cast requires Properties.CaptionSettings to be a BootstrapEditorCaptionSettings
			// and throws otherwise.
			get { return (BootstrapEditorCaptionSettings)Properties.CaptionSettings; }
		}
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool ReadOnly { get { return base.ReadOnly; } set { base.ReadOnly = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Theme { get { return base.Theme; } set { base.Theme = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderWrapper Border { get { return base.Border; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderTop { get { return base.BorderTop; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BorderColor { get { return base.BorderColor; } set { base.BorderColor = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderStyle BorderStyle { get { return base.BorderStyle; } set { base.BorderStyle = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit BorderWidth { get { return base.BorderWidth; } set { base.BorderWidth = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FontInfo Font { get { return base.Font; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), Localizable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Cursor { get { return base.Cursor; } set { base.Cursor = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle CheckBoxFocusedStyle { get { return base.CheckBoxFocusedStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle CheckBoxStyle { get { return base.CheckBoxStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override InternalCheckBoxImageProperties CheckedImage { get { return base.CheckedImage; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override InternalCheckBoxImageProperties UncheckedImage { get { return base.UncheckedImage; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override InternalCheckBoxImageProperties GrayedImage { get { return base.GrayedImage; } }
		/// <summary>
		/// Members declared with new hide the base member only for callers typed as
		/// BootstrapRadioButton. Code holding a base reference reaches the base member directly,
		/// and gets the same value.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorRootStyle RootStyle { get { return base.RootStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle RadioButtonFocusedStyle { get { return base.RadioButtonFocusedStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle RadioButtonStyle { get { return base.RadioButtonStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string SpriteCssFilePath { get { return base.SpriteCssFilePath; } set { base.SpriteCssFilePath = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string SpriteImageUrl { get { return base.SpriteImageUrl; } set { base.SpriteImageUrl = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string ImageFolder { get { return base.ImageFolder; } set { base.ImageFolder = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool AccessibilityCompliant { get { return base.AccessibilityCompliant; } set { base.AccessibilityCompliant = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new RepeatLayout Layout { get { return base.Layout; } set { base.Layout = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool Native { get { return base.Native; } set { base.Native = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DevExpress.Utils.DefaultBoolean RightToLeft { get { return base.RightToLeft; } set { base.RightToLeft = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new System.Web.UI.WebControls.TextAlign TextAlign { get { return base.TextAlign; } set { base.TextAlign = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit TextSpacing { get { return base.TextSpacing; } set { base.TextSpacing = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DevExpress.Utils.DefaultBoolean Wrap { get { return base.Wrap; } set { base.Wrap = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit Height { get { return base.Height; } set { base.Height = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		#endregion
		/// <summary>
		/// Auto-property that defaults to false; nothing in this class reads or sets it.
		/// </summary>
		protected internal bool HasExternalLabel { get; set; }
		#region Methods
		protected override System.Type GetLicenseType() {
			// Returns this type, not a base type, so license lookups are keyed to
			// BootstrapRadioButton.
			return typeof(BootstrapRadioButton);
		}
		#endregion
		#region Property Internals
		/// <summary>
		/// The cast holds only because CreateProperties below returns a
		/// BootstrapRadioButtonProperties. Changing that factory means changing this cast too.
		/// </summary>
		protected internal new BootstrapRadioButtonProperties Properties { get { return (BootstrapRadioButtonProperties)base.Properties; } }
		protected override EditPropertiesBase CreateProperties() {
			// Factory the base calls to create the properties object, which the casts in this
			// class rely on.
			return new BootstrapRadioButtonProperties(this);
		}
		public override void RegisterStyleSheets() {
			// Does not call base, so the inherited stylesheet registration is replaced entirely by
			// the Bootstrap system CSS. DesignMode is passed through.
			Internal.BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		public override void RegisterEditorIncludeScripts() {
			// Order matters: base editor scripts, then the Bootstrap base scripts, then the
			// embedded CheckEdit.js. Each later script may depend on the ones loaded before it.
			base.RegisterEditorIncludeScripts();
			Internal.BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapRadioButton), "DevExpress.Web.Bootstrap.Scripts.CheckEdit.js");
		}
		#endregion
		#region Render Internals
		protected override void CreateControlHierarchy() {
			// The whole visual tree is one BootstrapRadioButtonControl that receives this control
			// as its owner.
			Controls.Add(new BootstrapRadioButtonControl(this));
		}
		/// <summary>
		/// Left empty so the base preparation step is skipped.
		/// </summary>
		protected override void PrepareControlHierarchy() {
		}
		/// <summary>
		/// Gives radios with the same GroupName in one naming container the same input name;
		/// browsers treat same-named radio inputs as one mutually exclusive set.
		/// </summary>
		protected internal override string GetInputName() {
			// With no group, each radio's input name is its own UniqueID, so it is not grouped
			// with any other.
			if(string.IsNullOrEmpty(this.GroupName))
				return UniqueID;
			// Only the last segment of UniqueID is replaced by GroupName, so the naming-container
			// prefix is kept. Example with IdSeparator '$': "ctl00$Main$rbSmall" and GroupName
			// "size" give "ctl00$Main$size". A UniqueID with no separator yields just "size".
			string[] idParts = UniqueID.Split(IdSeparator);
			idParts[idParts.Length - 1] = this.GroupName;
			return string.Join(IdSeparator.ToString(), idParts);
		}
		protected override string GetClientObjectClassName() {
			// Names the client-side class to instantiate; this string must match a class the
			// registered scripts define.
			return "dx.BootstrapClientRadioButton";
		}
		/// <summary>
		/// Adds entries only when they differ from the defaults the client assumes. allowGrayed is
		/// added only when true, allowGrayedByClick only when false, and indeterminate only for
		/// CheckState.Indeterminate.
		/// </summary>
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			// The base entries go in first. Under the IDictionary contract, Add throws
			// ArgumentException on a duplicate key, so these three keys must not already be in the
			// base set.
			base.GetCreateClientObjectProperties(properties);
			if(AllowGrayed) properties.Add("allowGrayed", true);
			if(!AllowGrayedByClick) properties.Add("allowGrayedByClick", false);
			if(CheckState == CheckState.Indeterminate) properties.Add("indeterminate", true);
		}
		protected internal override string GetAssociatedControlIDSuffix() {
			// The base uses this fixed suffix to form the ID of the element that associated labels
			// target.
			return "I";
		}
		#endregion
		protected override IStateManager[] GetStateManagedObjects() {
			// Merges the base state objects with CssClasses and SettingsBootstrap. Reading those
			// properties forces their lazy creation, so both always take part in view-state save
			// and load.
			return DevExpress.Web.Internal.ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				CssClasses, SettingsBootstrap);
		}
		#region IBootstrapEditorCssClassesOwner
		/// <summary>
		/// Explicit implementation that returns the same cached CssClasses instance as the public
		/// property, typed as the shared base class.
		/// </summary>
		BootstrapEditorCssClassesBase Internal.IBootstrapEditorCssClassesOwner.CssClasses { get { return CssClasses; } }
		#endregion
	}
	#endregion
}
