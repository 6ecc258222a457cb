/*
 * A Bootstrap-styled combo box built on ASPxComboBox. Most members pass straight through to the
 * base, either cast to their Bootstrap types or kept out of the designer and IntelliSense.
 * Settings live in a BootstrapComboBoxProperties object made by CreateProperties, which the
 * Properties accessor and the CaptionSettings and DropDownAutoWidth wrappers read. Rendering
 * replaces the base hierarchy with one BootstrapComboBoxControl whose drop-down window holds a
 * BootstrapListBox. ListBox and members built on it therefore work only after
 * CreateControlHierarchy has run. At render time the lazily created CSS class set and a few
 * settings go to the client object, and the same CSS class set is saved and restored with the view
 * state.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Drawing;
	using System.Web.UI;
	using DevExpress.Utils;
	using DevExpress.Utils.Design;
	using DevExpress.Web;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	/// <summary>
	/// The attributes place the control in the Bootstrap toolbox tab, check licensing through
	/// BootstrapLicenseProvider, and name the design-time designer by an assembly-qualified string,
	/// so this assembly has no compile-time link to the design assembly.
	/// </summary>
	[
	ToolboxTabName("DX.18.1: Bootstrap Controls"),
	LicenseProvider(typeof(BootstrapLicenseProvider)),
	DXWebToolboxItem(true),
	Designer("DevExpress.Web.Bootstrap.Design.BootstrapComboBoxDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	DXClientDocumentationProviderWeb("BootstrapComboBox")
	]
	public class BootstrapComboBox : ASPxComboBox, ISimpleRenderControl, IBootstrapEditorCssClassesOwner, IBootstrapListBoxTemplatesContainerOwner {
		/// <summary>
		/// Manifest resource name of the client script that RegisterEditorIncludeScripts registers.
		/// It must match the embedded resource name exactly, or the script is not found.
		/// </summary>
		protected internal const string BSComboBoxScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.ComboBox.js";
		/// <summary>
		/// Stays null until CssClasses is first read. Callers should go through the property, never
		/// this field.
		/// </summary>
		private BootstrapComboBoxCssClasses cssClasses;

		/// <summary>
		/// The license check runs on every instance, after the base constructor has finished.
		/// </summary>
		public BootstrapComboBox() : base() {
			LicenseUtils.ValidateLicense(typeof(BootstrapComboBox));
		}

		#region Public properties

		[
		AutoFormatEnable,
		Category("Appearance"),
		Description("Provides access to CSS classes applied to visual elements of the Combo Box control."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public virtual BootstrapComboBoxCssClasses CssClasses {
			// Lazily creates the class set with this control as its owner and keeps it. Markup,
			// the interface accessor, client property output and view-state tracking therefore all
			// share one instance.
			get {
				if(cssClasses == null)
					cssClasses = new BootstrapComboBoxCssClasses(this);
				return cssClasses;
			}
		}

		#region IBootstrapEditorCssClassesOwner
		/// <summary>
		/// Explicit implementation that hands shared editor rendering code the same Bootstrap class
		/// set, typed as the base class.
		/// </summary>
		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses {
			get { return CssClasses; }
		}
		#endregion

		#region IBootstrapListBoxTemplatesContainerOwner
		BootstrapListBoxTemplatesClientRenderHelper IBootstrapListBoxTemplatesContainerOwner.ClientRenderHelper {
			// Needs the control hierarchy to exist. ListBox returns null when the first child is
			// not a BootstrapComboBoxControl, and reading TemplatesClientRenderHelper then throws
			// NullReferenceException.
			get { return ((BootstrapListBox)ListBox).TemplatesClientRenderHelper; }
		}
		#endregion
		
		#region Editor items
		[
		Category("Misc"),
		Description("Gets the collection of items displayed in the Combo Box editor's dropdown window."),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		MergableProperty(false),
		AutoFormatDisable,
		Themeable(false)
		]
		public new BootstrapListEditItemCollection Items {
			// Shadows the base Items property only to expose the Bootstrap item type. The cast
			// expects the base collection to be a BootstrapListEditItemCollection; any other type
			// throws InvalidCastException here.
			get { return (BootstrapListEditItemCollection)base.Items; }
		}
		#endregion
		#region Drop down fields
		[
		Category("Misc"),
		Description("Provides access to a ComboBox's field collection."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		PersistenceMode(PersistenceMode.InnerProperty),
		MergableProperty(false),
		AutoFormatDisable,
		Themeable(false)
		]
		public new BootstrapListBoxFieldCollection Fields {
			// Exposes the base Columns collection under a Bootstrap type. Fields and the hidden
			// Columns property below are two views of the same collection, so edits through either
			// show in both.
			get { return (BootstrapListBoxFieldCollection)base.Columns; }
		}

		[
		Category("Data"),
		Description("Gets or sets the data source field that provides the names of CSS classes that define images for the editor's items."),
		DefaultValue(""),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		Themeable(false),
		Localizable(false),
		AutoFormatDisable
		]
		public new string IconCssClassField {
			// Reads and writes base.ImageUrlField, so the value is a CSS class field name, not a
			// URL field. Setting this property or the hidden ImageUrlField changes the same
			// setting.
			get { return base.ImageUrlField; }
			set { base.ImageUrlField = value; }
		}
		#endregion


		[
		Category("Data"),
		Description("Gets or sets the data source field that provides display texts for the editor's items."),
		DefaultValue(""),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		Themeable(false),
		Localizable(false),
		AutoFormatDisable
		]
		public new string TextField {
			// Re-declared only to attach Bootstrap designer attributes. Reads and writes go
			// unchanged to the base.
			get { return base.TextField; }
			set { base.TextField = value; }
		}

		[
		Category("Data"),
		Description("Gets or sets the pattern used to format the selected item's text displayed in the editor's edit box."),
		DefaultValue(""),
		Editor("DevExpress.Web.Design.TextFormatStringUIEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		Localizable(true),
		AutoFormatEnable
		]
		public new string TextFormatString {
			// Passes the format pattern straight to the base. Only the attributes differ from the
			// inherited member.
			get { return base.TextFormatString; }
			set { base.TextFormatString = value; }
		}
		#region ComboBox obsolete properties
		/// <summary>
		/// Obsolete with error set to true, so any compiled reference fails to build. The accessors
		/// still forward to the base for reflection-based designers and serializers.
		/// </summary>
		[
		Obsolete("This property is now obsolete. Use the DropDownStyle property instead. Refer to http://docs.example/bcid=BC4140 to learn more.", true),
		DefaultValue(DataSecurityMode.Strict),
		Themeable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false),
		AutoFormatDisable,
		NotifyParentProperty(true),
		]
		public new DataSecurityMode DataSecurityMode {
			get { return base.DataSecurityMode; }
			set { base.DataSecurityMode = value; }
		}
		[
		DefaultValue(DropDownStyle.DropDownList),
		AutoFormatDisable,
		Category("Behavior"),
		Description("Gets or sets a value that specifies the manner in which end users can change the edit value of the combo box editor.")
		]
		public new DropDownStyle DropDownStyle {
			// DefaultValue only tells the designer which value to leave out of markup. The value
			// actually in effect comes from the base.
			get { return base.DropDownStyle; }
			set { base.DropDownStyle = value; }
		}

		[ 
		DefaultValue(DefaultBoolean.Default), Themeable(false), 
		AutoFormatDisable, Category("Behavior"), NotifyParentProperty(true),
		Description("Gets or sets a value that specifies whether client manipulations with the editor's list items (adding, deleting) should be synchronized with the server-side Items collection.")
		]
		public new DefaultBoolean EnableSynchronization {
			// Forwards to the base unchanged. Re-declared to attach its own category, description
			// and serialization attributes.
			get { return base.EnableSynchronization; }
			set { base.EnableSynchronization = value; }
		}

		#endregion

		#region Drop down
		[
		Category("Layout"),
		DefaultValue(true),
		Description("Gets or sets a value that specifies whether the drop down window's width is calculated automatically."),
		AutoFormatEnable
		]
		public bool DropDownAutoWidth {
			// Stored in Properties, not on the control. When false,
			// GetCreateClientObjectProperties adds dropDownAutoWidth=false for the client; when
			// true, no entry is sent.
			get { return Properties.DropDownAutoWidth; }
			set { Properties.DropDownAutoWidth = value; }
		}

		#endregion

		/// <summary>
		/// Returns the same type the constructor validates, so base license checks and the
		/// constructor check agree.
		/// </summary>
		protected override Type GetLicenseType() {
			return typeof(BootstrapComboBox);
		}

		#region Button

		[
		Category("Settings"),
		AutoFormatDisable,
		Description("Gets the collection of editor buttons."),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapEditButtonCollection Buttons {
			// Bootstrap-typed view of the base button collection. The cast throws
			// InvalidCastException if the base holds any other collection type.
			get { return (BootstrapEditButtonCollection)base.Buttons; }
		}

		[
		Category("Settings"),
		AutoFormatEnable,
		Description("Gets the settings of the editor's Clear button."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapClearButton ClearButton {
			// Casts the base clear button to its Bootstrap type. Settings made here are the base's
			// own settings.
			get { return (BootstrapClearButton)base.ClearButton; }
		}

		[
		Category("Settings"),
		AutoFormatEnable,
		Description("Provides access to the settings of the editor's dropdown button."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapDropDownButton DropDownButton {
			// Bootstrap-typed access to the base drop-down button, with no separate storage.
			get { return (BootstrapDropDownButton)base.DropDownButton; }
		}
		#endregion

		#region HelpText
		[
		Category("Settings"),
		AutoFormatEnable,
		Description("Provides access to an editor's help text settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapTextEditHelpSettings HelpTextSettings {
			// Bootstrap-typed view of the base help text settings object.
			get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; }
		}

		#region Caption
		[
		Category("Settings"),		
		AutoFormatEnable,
		Description("Provides access to the editor caption settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		]
		public BootstrapEditorCaptionSettings CaptionSettings { get { return Properties.CaptionSettings; } }
		#endregion Caption
		#endregion HelpText

		#region Validation
		[
		Category("Validation"),
		AutoFormatEnable,
		Description("Gets the editor's validation settings."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public new BootstrapEditorValidationSettings ValidationSettings {
			// Casts the base validation settings. Values set here drive the base validation
			// directly.
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}
		#endregion

		#endregion

		#region Hidden properties

		#region CommonProperties
		/// <summary>
		/// The hidden members from here down keep the base behaviour but are left out of the
		/// property grid, designer serialization and IntelliSense. Code that sets them still
		/// reaches the base.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Theme { get { return base.Theme; } set { base.Theme = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border { get { return base.Border; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop { get { return base.BorderTop; } }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BorderColor {
			get { return base.BorderColor; }
			set { base.BorderColor = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.BorderStyle BorderStyle {
			get { return base.BorderStyle; }
			set { base.BorderStyle = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit BorderWidth {
			get { return base.BorderWidth; }
			set { base.BorderWidth = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.FontInfo Font {
			get { return base.Font; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor {
			get { return base.ForeColor; }
			set { base.ForeColor = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never), Localizable(false)]
		public override string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }
		/// <summary>
		/// Uses new instead of override, so callers typed as the base class reach the base member
		/// directly. Both return the same object.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorCaptionCellStyle CaptionCellStyle { get { return base.CaptionCellStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorCaptionStyle CaptionStyle { get { return base.CaptionStyle; } }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool EnableFocusedStyle {
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new HelpTextStyle HelpTextStyle { get { return base.HelpTextStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new string ImageFolder { get { return base.ImageFolder; } set { base.ImageFolder = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle NullTextStyle { get { return base.NullTextStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new int Spacing { get { return base.Spacing; } set { base.Spacing = value; } }
		#endregion CommonProperties
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never), PersistenceMode(PersistenceMode.Attribute)]
		public new ButtonImageProperties ButtonEditEllipsisImage { get { return base.ButtonEditEllipsisImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public Paddings Paddings { get { return base.Paddings; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool AccessibilityCompliant { get { return base.AccessibilityCompliant; } set { base.AccessibilityCompliant = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new DefaultBoolean RightToLeft { get { return base.RightToLeft; } set { base.RightToLeft = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorRootStyle RootStyle { get { return base.RootStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new string SpriteCssFilePath { get { return base.SpriteCssFilePath; } set { base.SpriteCssFilePath = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new string SpriteImageUrl { get { return base.SpriteImageUrl; } set { base.SpriteImageUrl = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new System.Web.UI.WebControls.HorizontalAlign HorizontalAlign {
			get { return base.HorizontalAlign; }
			set { base.HorizontalAlign = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new System.Web.UI.WebControls.Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool Native { get { return base.Native; } set { base.Native = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool AutoResizeWithContainer { get { return base.AutoResizeWithContainer; } set { base.AutoResizeWithContainer = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new CustomButtonsPosition CustomButtonsPosition { get { return base.CustomButtonsPosition; } set { base.CustomButtonsPosition = value; } }
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new System.Web.UI.WebControls.Unit DropDownHeight { get { return base.DropDownHeight; } set { base.DropDownHeight = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new System.Web.UI.WebControls.Unit DropDownWidth { get { return base.DropDownWidth; } set { base.DropDownWidth = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new AnimationType AnimationType { get { return base.AnimationType; } set { base.AnimationType = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new PopupHorizontalAlign PopupHorizontalAlign { get { return base.PopupHorizontalAlign; } set { base.PopupHorizontalAlign = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new PopupVerticalAlign PopupVerticalAlign { get { return base.PopupVerticalAlign; } set { base.PopupVerticalAlign = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new DefaultBoolean RenderIFrameForPopupElements { get { return base.RenderIFrameForPopupElements; } set { base.RenderIFrameForPopupElements = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool ShowShadow { get { return base.ShowShadow; } set { base.ShowShadow = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool ShowImageInEditBox { get { return base.ShowImageInEditBox; } set { base.ShowImageInEditBox = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new LoadingPanelStyle LoadingPanelStyle { get { return base.LoadingPanelStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ListBoxItemStyle ItemStyle { get { return base.ItemStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new AppearanceStyleBase ListBoxStyle { get { return base.ListBoxStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ListBoxColumnCollection Columns { get { return base.Columns; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties LoadingPanelImage { get { return base.LoadingPanelImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties ItemImage { get { return base.ItemImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new string ImageUrlField { get { return base.ImageUrlField; } set { base.ImageUrlField = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		#endregion HiddenPropeties

		#region events

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		]
		public new event EventHandler<ListBoxItemTextCellPreparedEventArgs> ItemTextCellPrepared {
			add { base.ItemTextCellPrepared += value; }
			remove { base.ItemTextCellPrepared -= value; }
		}

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		]
		public new event EventHandler<ListBoxItemRowPreparedEventArgs> ItemRowPrepared {
			add { base.ItemRowPrepared += value; }
			remove { base.ItemRowPrepared -= value; }
		}
		#endregion
		#region protected internal properties

		/// <summary>
		/// The cast is valid because CreateProperties is the factory the base uses for this object
		/// and always returns BootstrapComboBoxProperties.
		/// </summary>
		protected internal new BootstrapComboBoxProperties Properties {
			get { return (BootstrapComboBoxProperties)base.Properties; }
		}
		#endregion

		/// <summary>
		/// Factory the base calls to build its settings object. Returning any other type would
		/// break the Properties cast.
		/// </summary>
		protected override EditPropertiesBase CreateProperties() {
			return new BootstrapComboBoxProperties(this);
		}

		/// <summary>
		/// Re-exposes a protected base check as protected internal, so helpers in this assembly can
		/// call it.
		/// </summary>
		protected internal bool IsButtonEnabled(DevExpress.Web.EditButton button) {
			return base.IsButtonEnabled(button);
		}
		/// <summary>
		/// Widens access to the base caption lookup for same-assembly render helpers.
		/// </summary>
		protected internal string GetActualCaption() {
			return base.GetActualCaption();
		}

		/// <summary>
		/// Returns the configured mark only when the base says one is shown. For example,
		/// RequiredMark "*" gives "*", while a hidden mark gives "" and never null.
		/// </summary>
		protected internal string GetRequiredMark() {
			if(!base.ShowRequiredMark())
				return "";
			return CaptionSettings.RequiredMark;
		}

		/// <summary>
		/// Works the same way as GetRequiredMark, using OptionalMark and the base optional-mark
		/// check.
		/// </summary>
		protected internal string GetOptionalMark() {
			if(!base.ShowOptionalMark())
				return "";
			return CaptionSettings.OptionalMark;
		}

		/// <summary>
		/// Type name of the common form designer, given as a string so the design assembly is not
		/// referenced.
		/// </summary>
		protected override string GetControlDesignerType() {
			return "DevExpress.Web.Bootstrap.Design.BootstrapComboBoxCommonFormDesigner";
		}
		/// <summary>
		/// Does not call the base, so only the Bootstrap system CSS is registered and none of the
		/// base theme stylesheets.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(this.Page, DesignMode);
		}
		/// <summary>
		/// Base editor scripts are registered first, then the shared Bootstrap scripts, and the
		/// combo box resource last, in that order.
		/// </summary>
		public override void RegisterEditorIncludeScripts() {
			base.RegisterEditorIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(this.Page);
			this.RegisterIncludeScript(typeof(BootstrapComboBox), BSComboBoxScriptResourceName);
		}
		#region ControlHierarhy
		/// <summary>
		/// Expects the single child added by CreateControlHierarchy at index 0. With an empty
		/// Controls collection the indexer throws ArgumentOutOfRangeException; with a different
		/// first child it returns null.
		/// </summary>
		protected internal override ASPxListBox ListBox {
			get {
				BootstrapComboBoxControl control = Controls[0] as BootstrapComboBoxControl;
				return control != null ? (BootstrapListBox)control.DropDownWindowControl : null;
			}
		}
		protected override void CreateControlHierarchy() {
			// Adds exactly one child, which the ListBox getter reads at index 0.
			Controls.Add(new BootstrapComboBoxControl(this));
		}
		protected override ASPxListBox CreateListBoxControlCore() {
			// Builds the Bootstrap list box from the list box settings held in Properties, so
			// those settings reach the drop-down list.
			return new BootstrapListBox(this, Properties.ListBoxProperties);
		}
		/// <summary>
		/// Empty override, so the base adds nothing here. The drop-down is hosted by the
		/// BootstrapComboBoxControl from CreateControlHierarchy.
		/// </summary>
		protected override void PrepareDropDownControlHierarchy() { }
		/// <summary>
		/// For on-demand loading, the list box inside that drop-down window is the control returned
		/// for rendering.
		/// </summary>
		protected override Control GetLoadDropDownOnDemandControl() {
			return ListBox;
		}
		#endregion
		/// <summary>
		/// Base properties are added first, then Bootstrap ones. Loading panel settings are sent
		/// only when a panel exists and is enabled; cssClasses is always sent; dropDownAutoWidth is
		/// sent only when it is false.
		/// </summary>
		protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			if(HasLoadingPanel() && SettingsLoadingPanel.Enabled)
				BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, HasLoadingDiv());
			properties.Add("cssClasses", CssClasses.GetClientCssClasses());
			if(!DropDownAutoWidth)
				properties.Add("dropDownAutoWidth", false);
		}
		/// <summary>
		/// Name of the client class that the page creates with the properties gathered above.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientComboBox";
		}
		/// <summary>
		/// Adds the CSS class set to the base state objects so its changes are saved and restored
		/// with view state. Reading CssClasses here creates it if needed, so it is always tracked.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
		}
	}
}
