/*
 * Defines a Bootstrap-styled list box server control on top of the stock list box editor. Most
 * members forward to the base class, and it re-exposes the data, layout and behavior settings it
 * keeps for designers and markup. Many base appearance members are hidden from the designer,
 * IntelliSense and serialization. Rendering goes through one child control, CSS class names travel
 * to the client through CssClasses, and a Bootstrap client class plus an extra list-edit script
 * drive the browser side. The same class serves a stand-alone list and a list owned by a combo box
 * or header filter, and it sends "rows" only in the stand-alone case.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Drawing;
using System.Drawing.Design;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// The list box control itself. It keeps the base list editor's data, callback and validation
	/// pipeline, and swaps in Bootstrap properties, CSS classes, scripts and a dedicated child
	/// control for rendering.
	/// </summary>
	[ToolboxTabName("DX.18.1: Bootstrap Controls")]
	[LicenseProviderAttribute(typeof(BootstrapLicenseProvider))]
	[DXWebToolboxItem(true)]
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapListBoxDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	[DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapListBox")]
	public class BootstrapListBox : ASPxListBox, ISimpleRenderControl, IBootstrapEditorCssClassesOwner, IBootstrapListBoxTemplatesContainerOwner {
		/// <summary>
		/// Name of the embedded script resource that RegisterEditorIncludeScripts registers after
		/// the base and shared Bootstrap scripts.
		/// </summary>
		protected internal const string BSListEditScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.ListEdit.js";
		/// <summary>
		/// Backing field for CssClasses. It stays null until the property is first read.
		/// </summary>
		BootstrapListBoxCssClasses cssClasses;
		/// <summary>
		/// Backing field for TemplatesClientRenderHelper, created lazily on first access.
		/// </summary>
		BootstrapListBoxTemplatesClientRenderHelper templatesClientRenderHelper;
		/// <summary>
		/// Used when the control is declared on its own in a page. The license is checked here
		/// before the control is used.
		/// </summary>
		public BootstrapListBox()
			: base() {
			LicenseUtils.ValidateLicense(typeof(BootstrapListBox));
		}
		/// <summary>
		/// Used when an owner control, such as a combo box, embeds the list and hands in an
		/// existing properties object. Both are passed straight to the base constructor.
		/// </summary>
		public BootstrapListBox(ASPxWebControl ownerControl, ListBoxProperties properties)
			: base(ownerControl, properties) {
		}
		/// <summary>
		/// Tells the base licensing code to validate against this Bootstrap type rather than the
		/// base list box type.
		/// </summary>
		protected override Type GetLicenseType() {
			return typeof(BootstrapListBox);
		}
		[
		Description("Provides access to CSS classes applied to visual elements of the List Box control."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance"),
		AutoFormatEnable(),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public virtual BootstrapListBoxCssClasses CssClasses {
			// Creates the class set on first read with this control as owner.
			// GetStateManagedObjects reads this property, so view-state handling also forces
			// creation.
			get {
				if(cssClasses == null)
					cssClasses = new BootstrapListBoxCssClasses(this);
				return cssClasses;
			}
		}
		#region Common properties
		[
		Category("Misc"),
		Description("Gets the collection of items in the list editor."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)),
		MergableProperty(false), AutoFormatDisableAttribute]
		public new BootstrapListEditItemCollection Items {
			// The cast relies on the base class having created a Bootstrap item collection. Any
			// other collection type would make the cast throw InvalidCastException.
			get { return (BootstrapListEditItemCollection)base.Items; }
		}
		[
		Category("Misc"),
		Description("Provides access to a ListBox's field collection."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor)),
		MergableProperty(false), AutoFormatDisableAttribute]
		public new BootstrapListBoxFieldCollection Fields {
			// Fields is a retyped view of base.Columns, so it shares its contents with the hidden
			// Columns property below. Adding a field here is the same as adding a column there.
			get { return (BootstrapListBoxFieldCollection)base.Columns; }
		}
		#endregion
		#region Data
		[
		Localizable(false), DefaultValue(""), Category("Data"),
		Description("Gets or sets the data source field that provides names of CSS classes that define images displayed by the editor's items."),
		AutoFormatDisableAttribute, Themeable(false),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter))]
		public string IconCssClassField {
			// Stored in the base ImageUrlField, so this property and the hidden ImageUrlField read
			// and write the same value. The field now names a CSS icon class rather than an image
			// URL.
			get { return base.ImageUrlField; }
			set { base.ImageUrlField = value; }
		}
		[
		Localizable(false), DefaultValue(""), Category("Data"),
		Description("Gets or sets the data source field that provides display texts for the editor's items."),
		AutoFormatDisableAttribute, Themeable(false),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter))]
		public string TextField {
			// Re-declared only to carry the Data-category designer attributes. Storage stays in
			// the base property.
			get { return base.TextField; }
			set { base.TextField = value; }
		}
		#endregion
		#region Layout
		[
		DefaultValue(5), Category("Layout"), Description("Gets or sets the number of rows displayed within the editor when it's used in native mode."),
		AutoFormatDisableAttribute]
		public int Rows {
			// Plain pass-through to base.Rows, default 5. It is also sent to the client for
			// stand-alone lists and is the lower bound for CallbackPageSize in ValidateProperties.
			get { return base.Rows; }
			set { base.Rows = value; }
		}
		#endregion Layout
		#region Behavior
		[
		Obsolete("This property is now obsolete. Use the AllowCustomValues property instead. Refer to http://www.docs.example/bcid=BC4140 to learn more.", true),
		Category("Behavior"),
		NotifyParentProperty(true), DefaultValue(DataSecurityMode.Strict),
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never), AutoFormatDisableAttribute, Themeable(false)]
		public new DataSecurityMode DataSecurityMode {
			// Marked obsolete with error set to true, so any compiled reference to it fails. Code
			// must use AllowCustomValues, which maps onto the same DataSecurityMode setting.
			get { return base.DataSecurityMode; }
			set { base.DataSecurityMode = value; }
		}
		[
		Category("Behavior"), Description("Specifies whether or not it is possible to add custom list values using a client-side API."),
		DefaultValue(false), AutoFormatDisableAttribute, Localizable(false)]
		public bool AllowCustomValues {
			// True exactly when the properties object's DataSecurityMode is Default. For example,
			// Strict reads as false and Default reads as true.
			get { return Properties.DataSecurityMode == DataSecurityMode.Default; }
			// The setter only takes effect when Properties is a BootstrapListBoxProperties. For
			// any other properties type the assignment does nothing.
			set {
				BootstrapListBoxProperties propertiesCore = Properties as BootstrapListBoxProperties;
				if(propertiesCore != null)
					propertiesCore.AllowCustomValues = value;
			}
		}
		[
		Category("Behavior"),
		Description("Gets or sets a value that specifies whether client manipulations with the editor's list items (adding, deleting) should be synchronized with the server-side Items collection."),
		DefaultValue(DefaultBoolean.Default), AutoFormatDisableAttribute,
		NotifyParentProperty(true), Themeable(false)]
		public new DefaultBoolean EnableSynchronization {
			// Pass-through so the designer attributes apply. When left at Default, the
			// control-level default comes from GetClientSyncEnabledDefaultValue, which this class
			// sets to false.
			get { return base.EnableSynchronization; }
			set { base.EnableSynchronization = value; }
		}
		#endregion Behavior
		#region Hidden properties
		/// <summary>
		/// Each hidden member from here down forwards to the base unchanged. The attributes only
		/// remove it from the property grid, IntelliSense and markup serialization, and runtime
		/// behavior is the same as the base.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Theme {
			get { return base.Theme; }
			set { base.Theme = value; }
		}
		#region Hidden AppearancePropertiesBase properties
		/// <summary>
		/// These legacy appearance members have no role in the Bootstrap rendering path. They are
		/// kept reachable through code only.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		#region Hidden Border properties
		/// <summary>
		/// The border members are read-only pass-throughs, except the color, style and width
		/// setters below, which still write to the base.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BorderColor {
			get { return base.BorderColor; }
			set { base.BorderColor = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.BorderStyle BorderStyle {
			get { return base.BorderStyle; }
			set { base.BorderStyle = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Unit BorderWidth {
			get { return base.BorderWidth; }
			set { base.BorderWidth = value; }
		}
		#endregion
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override FontInfo Font { get { return base.Font; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor {
			get { return base.ForeColor; }
			set { base.ForeColor = value; }
		}
		[Localizable(false), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override DisabledStyle DisabledStyle {
			get { return base.DisabledStyle; }
		}
		#endregion
		#region Hidden WebControl properties
		/// <summary>
		/// Caption styling is hidden here because captions are configured through CaptionSettings
		/// instead.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorCaptionCellStyle CaptionCellStyle {
			get { return base.CaptionCellStyle; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorCaptionStyle CaptionStyle {
			get { return base.CaptionStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool EnableFocusedStyle {
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle FocusedStyle {
			get { return base.FocusedStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string ImageFolder {
			get { return base.ImageFolder; }
			set { base.ImageFolder = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorDecorationStyle InvalidStyle {
			get { return base.InvalidStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ReadOnlyStyle ReadOnlyStyle {
			get { return base.ReadOnlyStyle; }
		}
		#endregion
		#region Hidden Control properties
		/// <summary>
		/// These members are hidden with new rather than override, so a caller holding a base-typed
		/// reference still sees the base declaration.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool AccessibilityCompliant {
			get { return base.AccessibilityCompliant; }
			set { base.AccessibilityCompliant = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new DefaultBoolean RightToLeft {
			get { return base.RightToLeft; }
			set { base.RightToLeft = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorRootStyle RootStyle {
			get { return base.RootStyle; }
		}
		#endregion
		#region Hidden ImagePropertiesOwner properties
		/// <summary>
		/// Sprite image settings are hidden, since item icons come from IconCssClassField instead
		/// of image sprites.
		/// </summary>
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public new string SpriteCssFilePath {
			get { return base.SpriteCssFilePath; }
			set { base.SpriteCssFilePath = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new string SpriteImageUrl {
			get { return base.SpriteImageUrl; }
			set { base.SpriteImageUrl = value; }
		}
		#endregion ImagePropertiesOwner properties
		#region Hidden ListEditBase properties
		#region Hidden images
		/// <summary>
		/// The check box images are hidden, as the Bootstrap list does not use the image-based
		/// check boxes.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new InternalCheckBoxImageProperties CheckBoxCheckedImage {
			get { return base.CheckBoxCheckedImage; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new InternalCheckBoxImageProperties CheckBoxUncheckedImage {
			get { return base.CheckBoxUncheckedImage; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new InternalCheckBoxImageProperties CheckBoxGrayedImage {
			get { return base.CheckBoxGrayedImage; }
		}
		#endregion
		#region Hidden styles
		/// <summary>
		/// The base style objects are hidden. Appearance is driven by CssClasses instead.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorDecorationStyle CheckBoxFocusedStyle {
			get { return base.CheckBoxFocusedStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorDecorationStyle CheckBoxStyle {
			get { return base.CheckBoxStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ListBoxItemStyle ItemStyle {
			get { return base.ItemStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new AppearanceStyle SelectAllStyle {
			get { return base.SelectAllStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new AppearanceStyle FilterEditorStyle {
			get { return base.FilterEditorStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new AppearanceStyle FilterStyle {
			get { return base.FilterStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new LoadingPanelStyle LoadingPanelStyle {
			get { return base.LoadingPanelStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties LoadingPanelImage {
			get { return base.LoadingPanelImage; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties ItemImage {
			get { return base.ItemImage; }
		}
		#endregion
		#region Other hidden properties
		/// <summary>
		/// Native, NativeCheckBoxes and Height stay settable from code. Rows remains the visible
		/// size setting in the designer.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool NativeCheckBoxes {
			get { return base.NativeCheckBoxes; }
			set { base.NativeCheckBoxes = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool Native {
			get { return base.Native; }
			set { base.Native = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ListBoxColumnCollection Columns {
			get { return base.Columns; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string ImageUrlField {
			get { return base.ImageUrlField; }
			set { base.ImageUrlField = value; }
		}
		#endregion
		#endregion
		#region Hidden EditBase properties
		/// <summary>
		/// The parent image and style hooks are hidden but still forwarded, so an owner control can
		/// keep assigning them.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never), Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagesBase ParentImages {
			get { return base.ParentImages; }
			set { base.ParentImages = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new StylesBase ParentStyles {
			get { return base.ParentStyles; }
			set { base.ParentStyles = value; }
		}
		#endregion EditBase properties
		#endregion Hidden properties
		#region Events
		/// <summary>
		/// Both item-preparation events are hidden from designers. Handlers added here are attached
		/// directly to the base events, so they still fire if the base raises them.
		/// </summary>
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new event EventHandler<ListBoxItemTextCellPreparedEventArgs> ItemTextCellPrepared {
			add { base.ItemTextCellPrepared += value; }
			remove { base.ItemTextCellPrepared -= value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public new event EventHandler<ListBoxItemRowPreparedEventArgs> ItemRowPrepared {
			add { base.ItemRowPrepared += value; }
			remove { base.ItemRowPrepared -= value; }
		}
		#endregion Events
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable(),
		Description("Provides access to the editor caption settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings")]
		public BootstrapEditorCaptionSettings CaptionSettings {
			// Takes the caption settings from whichever Bootstrap properties type is in use,
			// checking the combo-box variant first. For an embedded list the settings come from
			// that variant's properties.
			get {
				if(Properties is BootstrapComboBoxListBoxProperties)
					return (Properties as BootstrapComboBoxListBoxProperties).CaptionSettings;
				return (Properties as BootstrapListBoxProperties).CaptionSettings;
			}
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable(),
		Description("Gets the editor's validation settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Validation")]
		public BootstrapEditorValidationSettings ValidationSettings {
			// The cast assumes the base created Bootstrap validation settings. Otherwise it throws
			// InvalidCastException.
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}
		/// <summary>
		/// Re-exposes the base caption text as protected internal, so rendering code elsewhere in
		/// the assembly can reach it.
		/// </summary>
		protected internal string GetActualCaption() {
			return base.GetActualCaption();
		}
		protected internal string GetRequiredMark() {
			// Returns the configured required mark only when ShowRequiredMark allows it. Otherwise
			// it returns an empty string, so the renderer can append the result without another
			// check.
			return ShowRequiredMark() ? CaptionSettings.RequiredMark : "";
		}
		protected internal string GetOptionalMark() {
			// Same pattern as GetRequiredMark, returning an empty string when the optional mark is
			// not shown.
			return ShowOptionalMark() ? CaptionSettings.OptionalMark : "";
		}
		protected internal override void ValidateProperties() {
			// Only callback mode is checked: CallbackPageSize must be at least Rows. For example,
			// Rows 5 with CallbackPageSize 3 fails the check, while 5 and 5 passes.
			if(EnableCallbackMode)
				CommonUtils.CheckGreaterOrEqual(CallbackPageSize, Rows, "CallbackPageSize", "Rows");
		}
		protected override ListBoxProperties CreatePropertiesCore() {
			// Makes the base create Bootstrap properties. Several members here cast or type-test
			// Properties against Bootstrap types and depend on this.
			return new BootstrapListBoxProperties(this);
		}
		protected override string GetControlDesignerType() {
			return "DevExpress.Web.Bootstrap.Design.BootstrapListBoxCommonFormDesigner";
		}
		public override void RegisterStyleSheets() {
			// Replaces the base stylesheet registration entirely. Only the shared Bootstrap system
			// CSS is registered, and design mode is passed along.
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		protected override bool IsStateIncludeScriptEnabled() {
			// Ties the state include script to whether client script is enabled for the control at
			// all.
			return IsScriptEnabled();
		}
		/// <summary>
		/// Registration order: base editor scripts first, then the shared Bootstrap scripts, then
		/// this control's list-edit resource.
		/// </summary>
		public override void RegisterEditorIncludeScripts() {
			base.RegisterEditorIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapListBox), BSListEditScriptResourceName);
		}
		/// <summary>
		/// Set by an owner that uses this list inside a header filter. It defaults to false and
		/// feeds IsStandAlone.
		/// </summary>
		protected internal bool IsHeaderFilterList { get; set; }
		protected internal BootstrapListBoxTemplatesClientRenderHelper TemplatesClientRenderHelper {
			// Created on first use with this control as owner. The same instance is also returned
			// through the templates-container interface.
			get {
				if(templatesClientRenderHelper == null)
					templatesClientRenderHelper = new BootstrapListBoxTemplatesClientRenderHelper(this);
				return templatesClientRenderHelper;
			}
		}
		protected bool NeedTemplatesClientRender {
			// True only outside design mode, with an item template present, and with either
			// virtual item rendering or callbacks enabled. Without an item template it is false
			// regardless of the other two settings.
			get { return !DesignMode && Properties.GetItemTemplate() != null && (IsItemsVirtualRenderingEnabled() || IsCallBacksEnabled()); }
		}
		protected override void CreateControlHierarchy() {
			// All markup comes from this single child control. The base control tree is not built.
			Controls.Add(new BootstrapListBoxControl(this));
		}
		/// <summary>
		/// Overridden with an empty body, so the base preparation step does not run for this
		/// control.
		/// </summary>
		protected override void PrepareControlHierarchy() {
		}
		protected internal bool IsStandAlone() {
			// False when the list belongs to a combo box or to a header filter. For example, a
			// combo box's dropdown list reports false.
			return !IsComboBoxList && !IsHeaderFilterList;
		}
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			// Base client properties are added first, then the Bootstrap extras.
			base.GetCreateClientObjectProperties(properties);
			// Only a stand-alone list sends its row count. For example, Rows 5 adds "rows": 5,
			// while a combo box's list sends no "rows" key.
			if(IsStandAlone())
				properties.Add("rows", Rows);
			// Loading panel settings are sent only when the control has a loading panel and it is
			// enabled. HasLoadingDiv is passed along so the panel settings can reflect it.
			if(HasLoadingPanel() && SettingsLoadingPanel.Enabled)
				BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, HasLoadingDiv());
			// Sent unconditionally, so the client object always receives the CSS class names.
			// Reading CssClasses here creates it if needed.
			properties.Add("cssClasses", CssClasses.GetClientCssClasses());
		}
		protected override string GetClientObjectClassName() {
			// Name of the client-side class that the generated startup script instantiates.
			return "dx.BootstrapClientListBox";
		}
		/// <summary>
		/// Overridden empty, so no state-style properties are sent to the client.
		/// </summary>
		protected override void GetCreateClientObjectStateStyleProperties(IDictionary properties) {
		}
		protected override bool GetClientSyncEnabledDefaultValue() {
			// Makes client synchronization default to off for this control.
			return false;
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Appends CssClasses to the base state-managed objects, so its settings are tracked,
			// saved and restored with view state alongside the base objects.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				new IStateManager[] { CssClasses });
		}
		#region IBootstrapEditorCssClassesOwner
		/// <summary>
		/// Explicit implementation that hands shared editor code the same lazily created
		/// CssClasses, typed as the common base class.
		/// </summary>
		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses { get { return CssClasses; } }
		#endregion
		#region Hidden properties from older versions
		/// <summary>
		/// These older filter images are hidden but still return the base objects, so existing code
		/// that reads them keeps compiling.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonImageProperties FilterImage { get { return base.FilterImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonImageProperties HideFilterImage { get { return base.HideFilterImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonImageProperties HideFilterRtlImage { get { return base.HideFilterRtlImage; } }
		#endregion Hidden properties from older versions
		#region IBootstrapListBoxTemplatesContainerOwner Members
		/// <summary>
		/// Gives template container code the same helper instance as TemplatesClientRenderHelper.
		/// </summary>
		BootstrapListBoxTemplatesClientRenderHelper IBootstrapListBoxTemplatesContainerOwner.ClientRenderHelper {
			get { return TemplatesClientRenderHelper; }
		}
		#endregion
	}
}
