/*
 * Provides the list-box settings for a Bootstrap combo box. Most inherited style, image and layout
 * properties are re-declared with Browsable(false), EditorBrowsable(Never) and hidden
 * serialization, so the designer and markup do not expose them, while reads and writes still go to
 * the base class. The factory overrides put Bootstrap-specific objects in place of the base ones:
 * validation and caption settings, item collections, columns and the items serializing helper.
 * Badge text is HTML-encoded when EncodeHtml is on.
 */
using System.ComponentModel;
using System.Drawing.Design;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapComboBoxListBoxProperties : ComboBoxListBoxProperties, Internal.IBSBadgeOwner {
		public BootstrapComboBoxListBoxProperties()
			: base() {
		}
		public BootstrapComboBoxListBoxProperties(IPropertiesOwner owner)
			: base(owner) {
		}
		/// <summary>
		/// Each hidden member repeats this attribute set: it is kept out of the property grid and
		/// IntelliSense, and it is not written during serialization. Its accessors only forward to
		/// base, so stored values still take effect.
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
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new EditStyleBase Style { get { return base.Style; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override bool EnableFocusedStyle {
			get { return base.EnableFocusedStyle; }
			set { base.EnableFocusedStyle = value; }
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new InternalCheckBoxImageProperties CheckBoxChecked { get { return base.CheckBoxChecked; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new InternalCheckBoxImageProperties CheckBoxUnchecked { get { return base.CheckBoxUnchecked; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new EditorDecorationStyle CheckBoxFocused { get { return base.CheckBoxFocused; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new EditorDecorationStyle CheckBox { get { return base.CheckBox; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ListBoxItemStyle ItemStyle { get { return base.ItemStyle; } }
		/// <summary>
		/// Rows is re-declared with 'new' rather than overridden, so a setter call through a
		/// base-typed reference skips this accessor; both paths store the value in base.Rows.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new int Rows {
			get { return base.Rows; }
			set { base.Rows = value; }
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ImageProperties ItemImage { get { return base.ItemImage; } }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new string ImageUrlField {
			get { return base.ImageUrlField; }
			set { base.ImageUrlField = value; }
		}
		/// <summary>
		/// The cast expects the base to hold the object built by CreateValidationSettings below; if
		/// a different settings type were stored there, this getter would throw
		/// InvalidCastException.
		/// </summary>
		[
		AutoFormatEnable(),
		Category("Validation"),
		PersistenceMode(PersistenceMode.InnerProperty),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }
		[
		AutoFormatEnable(),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true),
		]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings { get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; } }
		/// <summary>
		/// Sets Strict as the default data security mode for this Bootstrap list box.
		/// </summary>
		protected override DataSecurityMode GetDefaultDataSecurityMode() {
			return DataSecurityMode.Strict;
		}
		protected override ValidationSettings CreateValidationSettings() {
			// Validation settings are built from the properties' Owner rather than from this
			// object, unlike the caption settings below, which get 'this'.
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(base.Owner);
		}
		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}
		/// <summary>
		/// Without an owner the collection stands alone; with one it is tied to these properties,
		/// so the items can reach their owning settings.
		/// </summary>
		protected override ListEditItemCollection CreateListEditItemCollection(bool withOwner) {
			if(!withOwner)
				return new BootstrapListEditItemCollection();
			return new BootstrapListEditItemCollection(this);
		}
		protected override ListBoxColumnCollection CreateColumns() {
			return new BootstrapListBoxFieldCollection(this);
		}
		internal override ListBoxItemsSerializingHelper CreateSerializingHelper() {
			return new BootstrapListBoxItemsSerializingHelper(this);
		}
		#region DevExpress.Web.Bootstrap.Internal.IBSBadgeOwner members
		/// <summary>
		/// Used for badge text. When EncodeHtml is false the text is returned as is; when it is
		/// true, "&lt;b&gt;" becomes "&amp;lt;b&amp;gt;".
		/// </summary>
		string Internal.IBSBadgeOwner.ProcessBadgeText(string text) {
			if(!EncodeHtml)
				return text;
			return HttpUtility.HtmlEncode(text);
		}
		#endregion
	}
}
