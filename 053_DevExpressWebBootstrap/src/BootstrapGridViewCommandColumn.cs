/*
 * Adapts the grid's command column and its custom buttons for Bootstrap rendering. It subclasses
 * the base types, hides their style properties from the designer and serializer, and exposes
 * CSS-class properties in their place. The command column overrides the collection factories so
 * that CustomButtons and Columns hold Bootstrap-typed items, and its typed accessors cast those
 * base collections back. The header badge and CSS-class objects are created lazily and copied in
 * Assign. An abstract edit data column disables per-column edit properties and offers a factory
 * that picks a concrete column type from a data type.
 */
using DevExpress.Utils.Design;
using System;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Custom button whose Image and Styles stay reachable in code but are hidden from the property
	/// grid, IntelliSense and designer serialization; IconCssClass and CssClass write into those
	/// same inherited objects instead.
	/// </summary>
	public class BootstrapGridViewCommandColumnCustomButton : GridViewCommandColumnCustomButton {
		public BootstrapGridViewCommandColumnCustomButton() : base() { }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties Image {
			get { return base.Image; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ButtonControlStyles Styles {
			get { return base.Styles; }
		}
		[
		Description("Gets or sets the CSS class of the icon to display within the custom button."),
		NotifyParentProperty(true), AutoFormatDisable(), Localizable(false), DefaultValue("")
		]
		public string IconCssClass {
			// Stored as the sprite CSS class of the inherited Image properties, so the icon is
			// chosen by class name rather than by image URL.
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		[
		NotifyParentProperty(true), AutoFormatDisable(), Localizable(false), DefaultValue(""),
		Description("Provides access to CSS classes applied to visual elements of a custom button located within a command column.")
		]
		public string CssClass {
			// Reads and writes the CSS class of the inherited Styles.Style, the only part of
			// Styles this type exposes.
			get { return Styles.Style.CssClass; }
			set { Styles.Style.CssClass = value; }
		}
		/// <summary>
		/// Overrides the base text lookup to return the Text property exactly as set.
		/// </summary>
		protected internal override string GetText() {
			return base.Text;
		}
	}
	public class BootstrapGridViewCommandColumnCustomButtonCollection : GridViewCommandColumnCustomButtonCollection {
		public BootstrapGridViewCommandColumnCustomButtonCollection(GridViewCommandColumn column) : base(column) { }
		[Browsable(false)]
		public new BootstrapGridViewCommandColumnCustomButton this[string IDorText] {
			get {
				foreach(BootstrapGridViewCommandColumnCustomButton item in this)
					if(item.ID == IDorText)
						return item;
				foreach(BootstrapGridViewCommandColumnCustomButton item in this)
					if(item.Text == IDorText)
						return item;
				return null;
			}
		}
		new public BootstrapGridViewCommandColumnCustomButton this[int index] {
			// Goes through the non-generic IList indexer; the explicit cast throws
			// InvalidCastException if the stored item is another button type.
			get { return (BootstrapGridViewCommandColumnCustomButton)((System.Collections.IList)this)[index]; }
			set { ((System.Collections.IList)this)[index] = value; }
		}
		[Description("Gets a command column that owns this collection.")]
		public new BootstrapGridViewCommandColumn Column { get { return base.Column as BootstrapGridViewCommandColumn; } }
		public new BootstrapGridViewCommandColumnCustomButton Add() {
			// Creates a new Bootstrap button, adds it through AddInternal and returns it so the
			// caller can configure it.
			return (BootstrapGridViewCommandColumnCustomButton)base.AddInternal(new BootstrapGridViewCommandColumnCustomButton());
		}
		public void Add(params BootstrapGridViewCommandColumnCustomButton[] items) {
			base.AddRange(items);
		}
		public int IndexOf(BootstrapGridViewCommandColumnCustomButton item) {
			return base.IndexOf(item);
		}
		public void Insert(int index, BootstrapGridViewCommandColumnCustomButton item) {
			base.Insert(index, item);
		}
		public new BootstrapGridViewCommandColumnCustomButton GetVisibleItem(int index) {
			// Null if the base returns null or the item at that visible index is not a Bootstrap
			// button.
			return base.GetVisibleItem(index) as BootstrapGridViewCommandColumnCustomButton;
		}
		/// <summary>
		/// Reports the Bootstrap button as the item type of this collection.
		/// </summary>
		protected override Type GetKnownType() {
			return typeof(BootstrapGridViewCommandColumnCustomButton);
		}
	}
	/// <summary>
	/// Command column with Bootstrap CSS classes and a header badge; it replaces the base
	/// collection factories so that custom buttons and child columns come back as Bootstrap types.
	/// </summary>
	public class BootstrapGridViewCommandColumn : GridViewCommandColumn, IBootstrapGridViewColumn, IBSBadgeOwner {
		/// <summary>
		/// Stays null until CssClasses is first read.
		/// </summary>
		BootstrapGridViewCommandColumnCssClasses cssClasses = null;
		BootstrapBadgeProperties badge;
		public BootstrapGridViewCommandColumn() : base() { }
		public BootstrapGridViewCommandColumn(string caption) : base(caption) { }
		[
#pragma warning disable 0108
		AutoFormatEnable(),
#pragma warning disable 0108
		DefaultValue(HorizontalAlign.NotSet),
		Category("Layout"),
		Description("This property is not in effect for the BootstrapGridViewCommandColumn class.")
		]
		public new HorizontalAlign HorizontalAlign {
			// Kept through the base enum-property helpers, with NotSet as the default that the
			// getter returns before any set.
			get { return (HorizontalAlign)GetEnumProperty("HorizontalAlign", HorizontalAlign.NotSet); }
			set { SetEnumProperty("HorizontalAlign", HorizontalAlign.NotSet, value); }
		}
		[
		AutoFormatDisable(),
		Category("Data"),
		DefaultValue(null),
		MergableProperty(false),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		TypeConverter(typeof(UniversalCollectionTypeConverter)),
		Description("Gets the collection of custom buttons.")
		]
		public new BootstrapGridViewCommandColumnCustomButtonCollection CustomButtons {
			// The cast succeeds because CreateCustomButtonsCollection below returns the Bootstrap
			// collection; a collection of the base type would throw here.
			get { return (BootstrapGridViewCommandColumnCustomButtonCollection)base.CustomButtons; }
		}
		[
		AutoFormatEnable(),
		Category("Appearance"),
		Description("Gets settings of a badge displayed within the command column header."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapBadgeProperties HeaderBadge {
			get {
				// Created on first access with this column as owner, so every read returns the
				// same instance and Assign can copy into it.
				if(badge == null)
					badge = new BootstrapBadgeProperties(this);
				return badge;
			}
		}
		[
		Category("Appearance"),
		Description("Provides access to CSS classes applied to visual elements of a Grid View command column."),
		AutoFormatEnable(), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty)
		]
		public virtual BootstrapGridViewCommandColumnCssClasses CssClasses {
			get {
				// Same lazy pattern; Assign and the IBootstrapGridViewColumn view both go through
				// this getter, so they share one instance.
				if(cssClasses == null)
					cssClasses = new BootstrapGridViewCommandColumnCssClasses(this);
				return cssClasses;
			}
		}
		[
		NotifyParentProperty(true),
		Description(""),
		PersistenceMode(PersistenceMode.InnerProperty),
		TypeConverter(typeof(UniversalCollectionTypeConverter)),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public new BootstrapGridViewColumnCollection Columns {
			// Valid because CreateColumnCollection below returns a
			// BootstrapGridViewColumnCollection.
			get { return (BootstrapGridViewColumnCollection)base.Columns; }
		}
		[
		NotifyParentProperty(true),
		AutoFormatDisable(), Category("Behavior"), DefaultValue(true),
		Description("Specifies whether the command column is shown in the customization dialog.")
		]
		public new bool ShowInCustomizationDialog {
			// Shares its backing value with the hidden ShowInCustomizationForm, so setting either
			// name changes both.
			get { return base.ShowInCustomizationForm; }
			set { base.ShowInCustomizationForm = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override GridViewHeaderStyle HeaderStyle { get { return base.HeaderStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override GridViewCellStyle CellStyle { get { return base.CellStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new GridViewFooterStyle FooterCellStyle { get { return base.FooterCellStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new GridViewGroupFooterStyle GroupFooterCellStyle { get { return base.GroupFooterCellStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override GridViewExportAppearance ExportCellStyle { get { return base.ExportCellStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new GridViewColumnFixedStyle FixedStyle {
			get { return base.FixedStyle; }
			set { base.FixedStyle = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowInCustomizationForm {
			get { return base.ShowInCustomizationForm; }
			set { base.ShowInCustomizationForm = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new GridSelectCheckBoxPosition SelectCheckBoxPosition {
			get { return base.SelectCheckBoxPosition; }
			set { base.SelectCheckBoxPosition = value; }
		}
		[Browsable(false)]
		public virtual new BootstrapGridView Grid { get { return base.Grid as BootstrapGridView; } }
		[Browsable(false)]
		public new BootstrapGridViewBandColumn ParentBand { get { return base.ParentBand as BootstrapGridViewBandColumn; } }
		/// <summary>
		/// Overrides the base factory so that the custom-button collection is the Bootstrap type
		/// that CustomButtons casts to.
		/// </summary>
		protected override GridViewCommandColumnCustomButtonCollection CreateCustomButtonsCollection() {
			return new BootstrapGridViewCommandColumnCustomButtonCollection(this);
		}
		protected override GridViewColumnCollection CreateColumnCollection() {
			return new BootstrapGridViewColumnCollection(this);
		}
		public override void Assign(CollectionItem source) {
			// Base state is copied first. The Bootstrap-only values follow only when the source is
			// also a BootstrapGridViewCommandColumn; otherwise they keep their current values.
			// Reading CssClasses and HeaderBadge creates them on both sides if they are absent.
			base.Assign(source);
			BootstrapGridViewCommandColumn src = source as BootstrapGridViewCommandColumn;
			if(src != null) {
				HorizontalAlign = src.HorizontalAlign;
				CssClasses.Assign(src.CssClasses);
				HeaderBadge.Assign(src.HeaderBadge);
			}
		}
		/// <summary>
		/// Explicit interface member that hands out the same lazily created CssClasses object.
		/// </summary>
		BootstrapGridViewColumnCssClasses IBootstrapGridViewColumn.CssClasses { get { return CssClasses; } }
		/// <summary>
		/// Badge text is HTML-encoded by the owning grid; with no grid attached, it is returned
		/// unchanged.
		/// </summary>
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			if(Grid == null)
				return text;
			return Grid.HtmlEncode(text);
		}
	}
	[ControlBuilder(typeof(ControlBuilder))]
	public abstract class BootstrapGridViewEditDataColumn : BootstrapGridViewDataColumn {
		public BootstrapGridViewEditDataColumn()
			: base() {
		}
		public BootstrapGridViewEditDataColumn(string fieldName)
			: base(fieldName) {
		}
		public BootstrapGridViewEditDataColumn(string fieldName, string caption)
			: base(fieldName, caption) {
		}
		[
		LocalizableAttribute(false),
		PersistenceMode(PersistenceMode.Attribute),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)
		]
		public override EditPropertiesBase PropertiesEdit {
			get { return base.PropertiesEdit; }
			// Assignments are ignored, so neither markup nor code can replace the edit properties
			// here.
			set { }
		}
		protected override EditPropertiesBase CreateEditProperties() {
			return null;
		}
		/// <summary>
		/// Maps a data type to a concrete column. Null gives a text column. Nullable wrappers are
		/// stripped first, so DateTime? gives a date column and bool? gives a check column. Any
		/// other type, such as int or string, gives a text column.
		/// </summary>
		public static BootstrapGridViewEditDataColumn CreateColumn(Type dataType) {
			if(dataType == null)
				return new BootstrapGridViewTextColumn();
			dataType = ReflectionUtils.StripNullableType(dataType);
			if(dataType.Equals(typeof(DateTime)))
				return new BootstrapGridViewDateColumn();
			if(dataType.Equals(typeof(bool)))
				return new BootstrapGridViewCheckColumn();
			return new BootstrapGridViewTextColumn();
		}
	}
}
