/*
 * Holds the settings of a Bootstrap-styled list box by adapting the inherited list-box settings.
 * Many inherited styling, image and column members are hidden from designers and code completion,
 * and a few are re-exposed under other names: IconCssClassField reads and writes ImageUrlField,
 * Fields is a typed view of Columns, and AllowCustomValues maps a boolean onto DataSecurityMode.
 * The protected factory overrides make the base class build Bootstrap-specific items, columns,
 * validation and caption settings, editors and serializer, which is what lets the typed getters
 * cast safely. Assign copies base state and then the custom-values flag.
 */
using System.Web.UI;
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections.Specialized;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Drawing.Design;
	using System.Web;
	using System.Web.UI.WebControls;
	using DevExpress.Utils;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;
	using DevExpress.Web.Localization;
	using DevExpress.Web.Rendering;

	public class BootstrapListBoxProperties : ListBoxProperties, IBSBadgeOwner {
		public BootstrapListBoxProperties() {}
		public BootstrapListBoxProperties(IPropertiesOwner owner) : base(owner) { }
		/// <summary>
		/// The hidden overrides and new members below only forward to the base class, so behaviour
		/// is unchanged; the attributes just keep them out of the property grid, code completion
		/// and designer serialization.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditStyleBase Style { get { return base.Style; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool EnableFocusedStyle {
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new InternalCheckBoxImageProperties CheckBoxChecked { get { return base.CheckBoxChecked; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new InternalCheckBoxImageProperties CheckBoxUnchecked { get { return base.CheckBoxUnchecked; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle CheckBoxFocused { get { return base.CheckBoxFocused; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle CheckBox { get { return base.CheckBox; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ListBoxItemStyle ItemStyle { get { return base.ItemStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ListBoxColumnCollection Columns { get { return base.Columns; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImageProperties ItemImage { get { return base.ItemImage; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string ImageUrlField {
			get { return base.ImageUrlField; }
			set { base.ImageUrlField = value; }
		}
		/// <summary>
		/// Marked obsolete with the error flag set, so any code that names this property fails to
		/// compile, while the underlying base value stays reachable through AllowCustomValues.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Themeable(false), DefaultValue(DataSecurityMode.Strict), NotifyParentProperty(true), AutoFormatDisable]
		[Obsolete("This property is now obsolete. Use the AllowCustomValues property instead. Refer to http://www.docs.example/bcid=BC4140 to learn more.", true)]
		public new DataSecurityMode DataSecurityMode {
			get { return base.DataSecurityMode; }
			set { base.DataSecurityMode = value; }
		}
		[DefaultValue(false), NotifyParentProperty(true)]
		[Description("Specifies whether or not it is possible to add custom list values using a client-side API."), LocalizableAttribute(false)]
		[AutoFormatDisable]
		public bool AllowCustomValues {
			// Reads true only when the base mode is exactly Default; every other mode, including
			// Strict, reads as false.
			get { return base.DataSecurityMode == DataSecurityMode.Default; }
			// Setting true stores Default and setting false stores Strict, so a round trip such as
			// set true then get returns true.
			set { base.DataSecurityMode = value ? DataSecurityMode.Default : DataSecurityMode.Strict; }
		}
		[Description("Gets or sets a value that specifies whether client manipulations with the editor's list items (adding, deleting) should be synchronized with the server-side Items collection."), NotifyParentProperty(true), Themeable(false)]
		[AutoFormatDisable]
		[DefaultValue(DefaultBoolean.Default)]
		public new DefaultBoolean EnableSynchronization {
			get { return base.EnableSynchronization; }
			set { base.EnableSynchronization = value; }
		}
		[Description("Gets the editor's validation settings."), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), Category("Validation")]
		[AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapEditorValidationSettings ValidationSettings {
			// The cast holds because CreateValidationSettings below returns a
			// BootstrapEditorValidationSettings; if that factory returned another type this getter
			// would throw InvalidCastException.
			get { return (BootstrapEditorValidationSettings)base.ValidationSettings; }
		}
		[NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatEnable]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings {
			// Casts the base caption settings, which CreateCaptionSettings below builds as
			// BootstrapEditorCaptionSettings.
			get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; }
		}
		[Description("Gets the collection of items in the list editor."), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Themeable(false), MergableProperty(false)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[AutoFormatDisable]
		public new BootstrapListEditItemCollection Items { get { return (BootstrapListEditItemCollection)base.Items; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("Provides access to a ListBox's field collection."), NotifyParentProperty(true)]
		[PersistenceMode(PersistenceMode.InnerProperty), Themeable(false)]
		[AutoFormatDisable]
		[MergableProperty(false)]
		public BootstrapListBoxFieldCollection Fields {
			// Returns the same object as the hidden Columns property, typed by the CreateColumns
			// override that builds a BootstrapListBoxFieldCollection.
			get { return (BootstrapListBoxFieldCollection)Columns; }
		}
		#region hide
		#region supported props
		[Themeable(false), AutoFormatDisable]
		[NotifyParentProperty(true), DefaultValue("")]
		[TypeConverter("DevExpress.Web.Design.EditPropertiesDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"), LocalizableAttribute(false)]
		[Description("Gets or sets the data source field that provides names of CSS classes that define images displayed by the editor's items.")]
		public string IconCssClassField {
			// Shares storage with the hidden ImageUrlField, so setting either one changes both;
			// InitializeValuesDictionary also reads that same value.
			get { return base.ImageUrlField; }
			set { base.ImageUrlField = value; }
		}
		[Themeable(false), AutoFormatDisable]
		[Description("Gets or sets the data source field that provides display texts for the editor's items."), LocalizableAttribute(false)]
		[NotifyParentProperty(true), DefaultValue("")]
		[TypeConverter("DevExpress.Web.Design.EditPropertiesDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
		public string TextField {
			get { return base.TextField; }
			set { base.TextField = value; }
		}
		[DefaultValue(5), AutoFormatDisable]
		[NotifyParentProperty(true), Description("Gets or sets the number of rows displayed within the editor.")]
		public int Rows { get { return base.Rows; } set { base.Rows = value; } }
		#endregion
		#endregion

		protected override void InitializeValuesDictionary(ListEditItem item, OrderedDictionary values) {
			base.InitializeValuesDictionary(item, values);
			// After the base entries, adds the item's IconCssClass under a key computed from
			// ImageUrlField with "IconCssClass" as the second argument; the cast assumes the item
			// came from the Bootstrap item collection.
			values[EditDataHelper.GetActualImageUrlFieldName(ImageUrlField, "IconCssClass")] = ((BootstrapListEditItem)item).IconCssClass;
		}
		protected override ValidationSettings CreateValidationSettings() {
			// Passes the owning control rather than this properties object, unlike the caption
			// settings factory below.
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
		}
		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}
		protected override ListEditItemCollection CreateListEditItemCollection(bool withOwner) {
			// An ownerless collection is returned when withOwner is false; otherwise the
			// collection is tied to these properties.
			if(!withOwner)
				return new BootstrapListEditItemCollection();
			return new BootstrapListEditItemCollection(this);
		}
		protected override ListBoxColumnCollection CreateColumns() {
			// Builds the collection that Columns returns and Fields casts.
			return new BootstrapListBoxFieldCollection(this);
		}
		protected override EditorsFactory CreateEditorsFactory() {
			return new BootstrapEditorsFactory();
		}
		internal override ListBoxItemsSerializingHelper CreateSerializingHelper() {
			// Supplies the Bootstrap-specific helper the base class uses when serializing list
			// items.
			return new BootstrapListBoxItemsSerializingHelper(this);
		}
		protected override DataSecurityMode GetDefaultDataSecurityMode() {
			// Strict by default, so AllowCustomValues starts as false, matching its
			// DefaultValue(false) attribute.
			return DataSecurityMode.Strict;
		}
		protected override void CheckRowsValue(int value) {
			// Hands every new Rows value, together with the name "Rows", to
			// CommonUtils.CheckNegativeOrZeroValue.
			CommonUtils.CheckNegativeOrZeroValue(value, "Rows");
		}
		#region IBSBadgeOwner
		/// <summary>
		/// Badge text is returned unchanged when EncodeHtml is off; when it is on, text such as
		/// "&lt;b&gt;" becomes "&amp;lt;b&amp;gt;" before rendering.
		/// </summary>
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			if(!EncodeHtml)
				return text;
			return HttpUtility.HtmlEncode(text);
		}
		#endregion
		public override void Assign(PropertiesBase source) {
			// Base state is copied first so the Bootstrap-only flag below is applied last and is
			// not overwritten.
			base.Assign(source);
			BootstrapListBoxProperties src = source as BootstrapListBoxProperties;
			// Sources of any other properties type get only the base copy; AllowCustomValues is
			// copied just when the source is also BootstrapListBoxProperties.
			if(src != null) {
				AllowCustomValues = src.AllowCustomValues;
			}
		}
	}
}
