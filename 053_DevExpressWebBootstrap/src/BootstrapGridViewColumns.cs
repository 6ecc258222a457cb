/*
 * Defines the Bootstrap grid's typed data columns, its edit-form cell settings and its
 * event-argument classes. Each column class pairs itself with one editor-settings type:
 * CreateEditProperties builds that object with the column as its owner, and a typed property hands
 * it back by casting the inherited PropertiesEdit. Each column also adds that typed property's
 * name to the list returned by GetDesignTimeHiddenPropertyNames. The event-argument classes pass
 * their arguments straight to the base constructors and use `new` members to return the column,
 * button or item as a Bootstrap type through a cast. Those casts throw InvalidCastException when
 * the base holds another type, except in the footer-cell arguments, which use `as` and return
 * null.
 */
using System.Web.UI;
using System.ComponentModel;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Text column. Its pattern repeats in every column class below: a factory override, a
	/// hidden-names override and one typed accessor.
	/// </summary>
	public class BootstrapGridViewTextColumn : BootstrapGridViewEditDataColumn {
		/// <summary>
		/// Passes `this` so the editor settings are created already tied to this column. The
		/// accessor's cast below only works if PropertiesEdit holds an object of the type built
		/// here.
		/// </summary>
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapTextBoxProperties(this);
		}
		/// <summary>
		/// Returns the base list with "PropertiesTextEdit" merged in by
		/// DataUtils.MergeStringArrays. The name string has to match the property declared below
		/// for the entry to refer to it.
		/// </summary>
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesTextEdit" });
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapTextBoxProperties PropertiesTextEdit {
			// The cast relies on PropertiesEdit holding the BootstrapTextBoxProperties made by
			// CreateEditProperties. Any other object there would make this getter throw
			// InvalidCastException.
			get { return (BootstrapTextBoxProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Button-edit column. It differs from the text column only in the settings type it creates and
	/// the name it hides.
	/// </summary>
	public class BootstrapGridViewButtonEditColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapButtonEditProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesButtonEdit" });
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapButtonEditProperties PropertiesButtonEdit {
			// Same cast rule as the other typed accessors: PropertiesEdit must hold the
			// BootstrapButtonEditProperties from CreateEditProperties.
			get { return (BootstrapButtonEditProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Memo column. The settings type and hidden name follow the same pattern as the other columns.
	/// </summary>
	public class BootstrapGridViewMemoColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapMemoProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesMemoEdit" });
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapMemoProperties PropertiesMemoEdit {
			get { return (BootstrapMemoProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Hyperlink column. It is the only column here that adds its own state, ShowUrlAsDisplayText,
	/// so it also overrides Assign to copy that value.
	/// </summary>
	public class BootstrapGridViewHyperLinkColumn : BootstrapGridViewEditDataColumn, Internal.IBootstrapGridHyperLinkColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapHyperLinkProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesHyperLinkEdit" });
		}
		[DefaultValue(true), AutoFormatDisable(), NotifyParentProperty(true), Description("Specifies whether or not the value from the column's data field can be used as a column cell's display text.")]
		public bool ShowUrlAsDisplayText {
			// Reads the flag from the property store under the key "ShowUrlAsDisplayText". A
			// column that never set it reports true, which matches the DefaultValue attribute
			// above.
			get { return GetBoolProperty("ShowUrlAsDisplayText", true); }
			// Passes the same key and default as the getter. If the two were out of step, a stored
			// value could be read back under the wrong key or default.
			set { SetBoolProperty("ShowUrlAsDisplayText", true, value); }
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapHyperLinkProperties PropertiesHyperLinkEdit {
			get { return (BootstrapHyperLinkProperties)PropertiesEdit; }
		}
		/// <summary>
		/// The base copy runs first, then the one extra flag is copied. The `as` check skips the
		/// flag when the source is any other column type, leaving this column's current value
		/// unchanged.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapGridViewHyperLinkColumn column = source as BootstrapGridViewHyperLinkColumn;
			if(column != null) {
				this.ShowUrlAsDisplayText = column.ShowUrlAsDisplayText;
			}
		}
	}
	public class BootstrapGridViewCheckColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapCheckBoxProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesCheckEdit" });
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapCheckBoxProperties PropertiesCheckEdit {
			get { return (BootstrapCheckBoxProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Date column. It also answers IDateEditIDResolver queries by forwarding them to its
	/// ColumnAdapter.
	/// </summary>
	public class BootstrapGridViewDateColumn : BootstrapGridViewEditDataColumn, IDateEditIDResolver {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapDateEditProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesDateEdit" });
		}
		#region IDateEditIDResolver Members
		/// <summary>
		/// An explicit interface implementation, so it is reachable only through an
		/// IDateEditIDResolver reference. The cast of ColumnAdapter throws InvalidCastException if
		/// the adapter does not implement the interface.
		/// </summary>
		string IDateEditIDResolver.GetDateEditIdByDataItemName(string dataItemName) {
			return ((IDateEditIDResolver)ColumnAdapter).GetDateEditIdByDataItemName(dataItemName);
		}
		/// <summary>
		/// Forwards to the adapter in the same way as the method above, with the same cast
		/// requirement.
		/// </summary>
		string[] IDateEditIDResolver.GetPossibleDataItemNames() {
			return ((IDateEditIDResolver)ColumnAdapter).GetPossibleDataItemNames();
		}
		#endregion
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapDateEditProperties PropertiesDateEdit {
			// PropertiesEdit must hold the BootstrapDateEditProperties from CreateEditProperties,
			// or this cast throws.
			get { return (BootstrapDateEditProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Spin-edit column. It follows the shared factory, hidden-name and accessor pattern.
	/// </summary>
	public class BootstrapGridViewSpinEditColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapSpinEditProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesSpinEdit" });
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapSpinEditProperties PropertiesSpinEdit {
			get { return (BootstrapSpinEditProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Time-edit column. It follows the shared pattern with BootstrapTimeEditProperties.
	/// </summary>
	public class BootstrapGridViewTimeEditColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapTimeEditProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesTimeEdit" });
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapTimeEditProperties PropertiesTimeEdit {
			get { return (BootstrapTimeEditProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Combo-box column. Its factory also adjusts the nested list-box settings before returning
	/// them.
	/// </summary>
	public class BootstrapGridViewComboBoxColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			// The nested initializer `ListBoxProperties = { ... }` does not create a new object.
			// It sets PreventSaveItemsInViewState to true on the instance the ListBoxProperties
			// getter returns, so that getter must return a non-null object or this line throws
			// NullReferenceException.
			return new BootstrapComboBoxProperties(this) { ListBoxProperties = { PreventSaveItemsInViewState = true } };
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesComboBox" });
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapComboBoxProperties PropertiesComboBox {
			get { return (BootstrapComboBoxProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Drop-down-edit column. It follows the shared pattern with BootstrapDropDownEditProperties.
	/// </summary>
	public class BootstrapGridViewDropDownEditColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapDropDownEditProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesDropDownEdit" });
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapDropDownEditProperties PropertiesDropDownEdit {
			get { return (BootstrapDropDownEditProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Progress-bar column. It follows the shared pattern with BootstrapProgressBarProperties.
	/// </summary>
	public class BootstrapGridViewProgressBarColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapProgressBarProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesProgressBar" });
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapProgressBarProperties PropertiesProgressBar {
			get { return (BootstrapProgressBarProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Image column. Here the accessor is declared before the hidden-names override; member order
	/// has no effect in C#.
	/// </summary>
	public class BootstrapGridViewImageColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapImageEditProperties(this);
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapImageEditProperties PropertiesImage {
			get { return (BootstrapImageEditProperties)PropertiesEdit; }
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesImage" });
		}
	}
	/// <summary>
	/// Binary-image column. It has the same layout as the image column, with
	/// BootstrapBinaryImageEditProperties.
	/// </summary>
	public class BootstrapGridViewBinaryImageColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapBinaryImageEditProperties(this);
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapBinaryImageEditProperties PropertiesBinaryImage {
			get { return (BootstrapBinaryImageEditProperties)PropertiesEdit; }
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesBinaryImage" });
		}
	}
	/// <summary>
	/// Tag-box column. Like the combo box, its factory presets the nested list-box settings.
	/// </summary>
	public class BootstrapGridViewTagBoxColumn : BootstrapGridViewEditDataColumn {
		protected override EditPropertiesBase CreateEditProperties() {
			// The same nested initializer as the combo-box column: it sets
			// PreventSaveItemsInViewState on the existing ListBoxProperties object rather than
			// replacing it.
			return new BootstrapTagBoxProperties(this) { ListBoxProperties = { PreventSaveItemsInViewState = true } };
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] { "PropertiesTagBox" });
		}
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"), Description("Gets the column editor's settings.")]
		public BootstrapTagBoxProperties PropertiesTagBox {
			get { return (BootstrapTagBoxProperties)PropertiesEdit; }
		}
	}
	/// <summary>
	/// Edit-form cell settings for one data column. They bound ColumnSpan, store ShowCaption as a
	/// three-state value, and hide RowSpan and CaptionLocation from designers while keeping them
	/// working.
	/// </summary>
	public class BootstrapGridColumnEditFormSettings : GridColumnEditFormSettings {
		public BootstrapGridColumnEditFormSettings(GridViewDataColumn column) : base(column) { }
		[DefaultValue(0), NotifyParentProperty(true), Description("Gets or sets the number of columns in the Data Editing that the cell spans.")]
		public new int ColumnSpan {
			get { return base.ColumnSpan; }
			set {
				// Checks the value against 0 to 12 through CommonUtils.CheckValueRange before
				// base.ColumnSpan is written. Any value in that range, such as 0 (the default) or
				// 12, passes through unchanged.
				CommonUtils.CheckValueRange(value, 0, 12, "ColumnSpan");
				base.ColumnSpan = value;
			}
		}
		[DefaultValue(DefaultBoolean.Default), NotifyParentProperty(true), Description("Gets or sets a value that specifies whether or not to show the edit cell's caption"), AutoFormatDisable()]
		new public DefaultBoolean ShowCaption {
			// Reads from the property store and falls back to DefaultBoolean.Default when nothing
			// was set, which keeps "not specified" apart from an explicit True or False.
			get { return (DefaultBoolean)GetObjectProperty("ShowCaption", DefaultBoolean.Default); }
			set {
				// Returns early when the value is unchanged, so OnChanged runs only on a real
				// change. Assigning Default to a fresh instance, for example, does nothing.
				if(ShowCaption == value) return;
				SetObjectProperty("ShowCaption", DefaultBoolean.Default, value);
				OnChanged();
			}
		}
		/// <summary>
		/// Still forwards to base.RowSpan. The attributes only keep it out of the property grid,
		/// IntelliSense and designer serialization.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new int RowSpan {
			get { return base.RowSpan; }
			set { base.RowSpan = value; }
		}
		/// <summary>
		/// Hidden from the property grid and IntelliSense. Its persistence is turned off by
		/// ShouldSerializeCaptionLocation below rather than by an attribute.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ASPxColumnCaptionLocation CaptionLocation {
			get { return base.CaptionLocation; }
			set { base.CaptionLocation = value; }
		}
		/// <summary>
		/// Under the System.ComponentModel ShouldSerialize naming convention, returning false means
		/// a designer never writes CaptionLocation into markup, whatever its value.
		/// </summary>
		protected bool ShouldSerializeCaptionLocation() {
			return false;
		}
		/// <summary>
		/// After the base copy, only ShowCaption is copied, and only from another
		/// BootstrapGridColumnEditFormSettings. A plain base-typed source leaves ShowCaption as it
		/// was.
		/// </summary>
		public override void Assign(GridColumnEditFormSettingsBase source) {
			base.Assign(source);
			BootstrapGridColumnEditFormSettings settings = source as BootstrapGridColumnEditFormSettings;
			if(settings != null) {
				// Goes through the ShowCaption setter, so OnChanged fires only if the copied value
				// differs from the current one.
				this.ShowCaption = settings.ShowCaption;
			}
		}
	}
	/// <summary>
	/// Narrows the column of the before-grouping/sorting event to BootstrapGridViewDataColumn. It
	/// also carries the column's previous sort order, sort index and group index to the base.
	/// </summary>
	public class BootstrapGridViewBeforeColumnGroupingSortingEventArgs : ASPxGridViewBeforeColumnGroupingSortingEventArgs {
		public BootstrapGridViewBeforeColumnGroupingSortingEventArgs(BootstrapGridViewDataColumn column, ColumnSortOrder oldSortOrder, int oldSortIndex, int oldGroupIndex)
			: base(column, oldSortOrder, oldSortIndex, oldGroupIndex) { }
		/// <summary>
		/// The cast assumes base.Column holds a BootstrapGridViewDataColumn, which is the type the
		/// constructor accepts. Any other type would make it throw InvalidCastException.
		/// </summary>
		public new BootstrapGridViewDataColumn Column {
			get { return (BootstrapGridViewDataColumn)base.Column; }
		}
	}
	/// <summary>
	/// Arguments for the event raised before header-filter items are filled, with the column
	/// narrowed to the Bootstrap type.
	/// </summary>
	public class BootstrapGridViewBeforeHeaderFilterFillItemsEventArgs : ASPxGridViewBeforeHeaderFilterFillItemsEventArgs {
		public BootstrapGridViewBeforeHeaderFilterFillItemsEventArgs(BootstrapGridViewDataColumn column) : base(column) { }
		public new BootstrapGridViewDataColumn Column {
			get { return (BootstrapGridViewDataColumn)base.Column; }
		}
	}
	/// <summary>
	/// Custom-sort arguments. The two values to compare and the sort order go straight to the base,
	/// and only the column is narrowed.
	/// </summary>
	public class BootstrapGridViewCustomColumnSortEventArgs : CustomColumnSortEventArgs {
		public BootstrapGridViewCustomColumnSortEventArgs(BootstrapGridViewDataColumn column, object value1, object value2, ColumnSortOrder sortOrder)
			: base(column, value1, value2, sortOrder) { }
		public new BootstrapGridViewDataColumn Column {
			get { return (BootstrapGridViewDataColumn)base.Column; }
		}
	}
	/// <summary>
	/// Column-data arguments. listSourceRow and isGetAction are passed through unchanged to the
	/// base, which holds the row and the direction of the request.
	/// </summary>
	public class BootstrapGridViewColumnDataEventArgs : ASPxGridViewColumnDataEventArgs {
		public BootstrapGridViewColumnDataEventArgs(BootstrapGridViewDataColumn column, int listSourceRow, object value, bool isGetAction)
			: base(column, listSourceRow, value, isGetAction) { }
		public new BootstrapGridViewDataColumn Column {
			get { return (BootstrapGridViewDataColumn)base.Column; }
		}
	}
	/// <summary>
	/// Header-filter arguments. The GridHeaderFilterValues instance goes straight to the base along
	/// with the column.
	/// </summary>
	public class BootstrapGridViewHeaderFilterEventArgs : ASPxGridViewHeaderFilterEventArgs {
		public BootstrapGridViewHeaderFilterEventArgs(BootstrapGridViewDataColumn column, GridHeaderFilterValues values) : base(column, values) { }
		public new BootstrapGridViewDataColumn Column {
			get { return (BootstrapGridViewDataColumn)base.Column; }
		}
	}
	/// <summary>
	/// Editor arguments. They carry the editor instance, row key and value through to the base,
	/// with the column narrowed.
	/// </summary>
	public class BootstrapGridViewEditorEventArgs : ASPxGridViewEditorEventArgs {
		public BootstrapGridViewEditorEventArgs(BootstrapGridViewDataColumn column, int visibleIndex, ASPxEditBase editor, object keyValue, object value)
			: base(column, visibleIndex, editor, keyValue, value) { }
		public new BootstrapGridViewDataColumn Column {
			get { return (BootstrapGridViewDataColumn)base.Column; }
		}
	}
	/// <summary>
	/// Command-button arguments. There are three constructors: two public ones taking
	/// ColumnCommandButtonType, and a protected internal one taking the internal
	/// GridCommandButtonType.
	/// </summary>
	public class BootstrapGridViewCommandButtonEventArgs : ASPxGridViewCommandButtonEventArgs {
		public BootstrapGridViewCommandButtonEventArgs(BootstrapGridViewCommandColumn column, ColumnCommandButtonType buttonType, int visibleIndex, bool isEditingRow) : base(column, buttonType, visibleIndex, isEditingRow) { }
		public BootstrapGridViewCommandButtonEventArgs(BootstrapGridViewCommandColumn column, ColumnCommandButtonType buttonType, string text, ImageProperties image, ButtonControlStyles styles, int visibleIndex, bool isEditingRow, GridCommandButtonRenderMode renderMode)
			: base(column, buttonType, text, image, styles, visibleIndex, isEditingRow, renderMode) { }
		protected internal BootstrapGridViewCommandButtonEventArgs(BootstrapGridViewCommandColumn column, DevExpress.Web.Internal.GridCommandButtonType buttonType, string text, ImageProperties image, ButtonControlStyles styles, int visibleIndex, bool isEditingRow, GridCommandButtonRenderMode renderMode)
			: base(column, buttonType, text, image, styles, visibleIndex, isEditingRow, renderMode) { }
		/// <summary>
		/// Cast to BootstrapGridViewCommandColumn, which is the type every constructor here
		/// requires, so a mismatch would surface as InvalidCastException.
		/// </summary>
		public new BootstrapGridViewCommandColumn Column { get { return (BootstrapGridViewCommandColumn)base.Column; } }
		/// <summary>
		/// Still returns the base image, but hidden from designers and IntelliSense. Callers are
		/// pointed to IconCssClass instead.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new ImageProperties Image { get { return base.Image; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonControlStyles Styles { get { return base.Styles; } }
		/// <summary>
		/// Reads and writes Image.SpriteProperties.CssClass, so setting it changes the image object
		/// the base holds rather than a copy kept here.
		/// </summary>
		public string IconCssClass {
			get { return this.Image.SpriteProperties.CssClass; }
			set { this.Image.SpriteProperties.CssClass = value; }
		}
		/// <summary>
		/// Maps to Styles.Style.CssClass and writes straight into the base's button style.
		/// </summary>
		public string CssClass {
			get { return this.Styles.Style.CssClass; }
			set { this.Styles.Style.CssClass = value; }
		}
	}
	/// <summary>
	/// Custom-button arguments. The constructor takes the button rather than a column, so the type
	/// of Column depends on which column the base derives from that button.
	/// </summary>
	public class BootstrapGridViewCustomButtonEventArgs : ASPxGridViewCustomButtonEventArgs {
		public BootstrapGridViewCustomButtonEventArgs(GridViewCommandColumnCustomButton button, int visibleIndex, GridViewTableCommandCellType cellType, bool isEditingRow) : base(button, visibleIndex, cellType, isEditingRow) { }
		/// <summary>
		/// Throws InvalidCastException when the base's column is not a
		/// BootstrapGridViewCommandColumn. The constructor signature does not enforce that type.
		/// </summary>
		public new BootstrapGridViewCommandColumn Column { get { return (BootstrapGridViewCommandColumn)base.Column; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new ImageProperties Image { get { return base.Image; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ButtonControlStyles Styles { get { return base.Styles; } }
		/// <summary>
		/// Same mapping as in the command-button arguments: the icon class lives on
		/// Image.SpriteProperties.
		/// </summary>
		public string IconCssClass {
			get { return this.Image.SpriteProperties.CssClass; }
			set { this.Image.SpriteProperties.CssClass = value; }
		}
		public string CssClass {
			get { return this.Styles.Style.CssClass; }
			set { this.Styles.Style.CssClass = value; }
		}
	}
	/// <summary>
	/// Display-text arguments. The internal constructor also passes an IValueProvider for the row's
	/// other values; the public one omits it.
	/// </summary>
	public class BootstrapGridViewColumnDisplayTextEventArgs : ASPxGridViewColumnDisplayTextEventArgs {
		public BootstrapGridViewColumnDisplayTextEventArgs(BootstrapGridViewDataColumn column, int visibleIndex, object _value)
			: base(column, visibleIndex, _value) { }
		internal BootstrapGridViewColumnDisplayTextEventArgs(BootstrapGridViewDataColumn column, int visibleIndex, object _value, IValueProvider rowValueProvider)
			: base(column, visibleIndex, _value, rowValueProvider) { }
		public new BootstrapGridViewDataColumn Column {
			get { return (BootstrapGridViewDataColumn)base.Column; }
		}
	}
	/// <summary>
	/// Command-cell arguments. Here the narrowed member is CommandColumn rather than Column.
	/// </summary>
	public class BootstrapGridViewTableCommandCellEventArgs : ASPxGridViewTableCommandCellEventArgs {
		public BootstrapGridViewTableCommandCellEventArgs(TableCell cell, object keyValue, int visibleIndex, BootstrapGridViewCommandColumn column, GridViewTableCommandCellType cellType) : base(cell, keyValue, visibleIndex, column, cellType) { }
		public new BootstrapGridViewCommandColumn CommandColumn { get { return (BootstrapGridViewCommandColumn)base.CommandColumn; } }
	}
	/// <summary>
	/// Data-cell arguments. They pass the grid, cell and key through and narrow DataColumn to the
	/// Bootstrap data column type.
	/// </summary>
	public class BootstrapGridViewTableDataCellEventArgs : ASPxGridViewTableDataCellEventArgs {
		public BootstrapGridViewTableDataCellEventArgs(TableCell cell, object keyValue, BootstrapGridView grid, int visibleIndex, BootstrapGridViewDataColumn column) : base(cell, keyValue, grid, visibleIndex, column) { }
		public new BootstrapGridViewDataColumn DataColumn { get { return (BootstrapGridViewDataColumn)base.DataColumn; } }
	}
	/// <summary>
	/// Footer-cell arguments. The column may be of any GridViewColumn type, so both narrowed
	/// members use `as`.
	/// </summary>
	public class BootstrapGridViewTableFooterCellEventArgs : ASPxGridViewTableFooterCellEventArgs {
		public BootstrapGridViewTableFooterCellEventArgs(BootstrapGridView grid, GridViewColumn column, int visibleIndex, TableCell cell) : base(grid, column, visibleIndex, cell) { }
		/// <summary>
		/// Returns null unless the footer's column is a BootstrapGridViewCommandColumn. For a
		/// footer under a Bootstrap data column, this is null while DataColumn is set.
		/// </summary>
		public new BootstrapGridViewCommandColumn CommandColumn { get { return base.Column as BootstrapGridViewCommandColumn; } }
		/// <summary>
		/// The counterpart of CommandColumn: it is non-null only for a BootstrapGridViewDataColumn,
		/// and both members are null for any other column type.
		/// </summary>
		public new BootstrapGridViewDataColumn DataColumn { get { return base.Column as BootstrapGridViewDataColumn; } }
	}
	/// <summary>
	/// Toolbar-click arguments. Item is narrowed to BootstrapGridViewToolbarItemBase, the same type
	/// the constructor requires.
	/// </summary>
	public class BootstrapGridViewToolbarItemClickEventArgs : ASPxGridToolbarItemClickEventArgs {
		public BootstrapGridViewToolbarItemClickEventArgs(BootstrapGridViewToolbarItemBase item) : base(item) { }
		public new BootstrapGridViewToolbarItemBase Item { get { return (BootstrapGridViewToolbarItemBase)base.Item; } }
	}
	/// <summary>
	/// Cell-merge arguments. The constructor takes the broader IWebGridDataColumn interface, so the
	/// narrowed Column is not guaranteed by the signature.
	/// </summary>
	public class BootstrapGridViewCustomCellMergeEventArgs : ASPxGridViewCustomCellMergeEventArgs {
		public BootstrapGridViewCustomCellMergeEventArgs(DevExpress.Web.Internal.IWebGridDataColumn column, int rowVisibleIndex1, int rowVisibleIndex2) : base(column, rowVisibleIndex1, rowVisibleIndex2) { }
		/// <summary>
		/// Throws InvalidCastException if the column passed in was some other IWebGridDataColumn
		/// rather than a BootstrapGridViewDataColumn.
		/// </summary>
		public new BootstrapGridViewDataColumn Column { get { return (BootstrapGridViewDataColumn)base.Column; } }
	}
	/// <summary>
	/// Auto-filter arguments. The criteria, event kind and raw filter string go to the base
	/// unchanged.
	/// </summary>
	public class BootstrapGridViewAutoFilterEventArgs : ASPxGridViewAutoFilterEventArgs {
		public BootstrapGridViewAutoFilterEventArgs(BootstrapGridViewDataColumn column, CriteriaOperator criteria, GridViewAutoFilterEventKind kind, string value)
			: base(column, criteria, kind, value) { }
		/// <summary>
		/// The cast matches the BootstrapGridViewDataColumn the constructor accepts.
		/// </summary>
		public new BootstrapGridViewDataColumn Column { get { return (BootstrapGridViewDataColumn)base.Column; } }
	}
}
