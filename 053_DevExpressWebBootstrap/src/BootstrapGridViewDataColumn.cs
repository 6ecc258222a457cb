/*
 * Defines the Bootstrap data column. It subclasses the base grid data column, hides the base style
 * properties from the designer and serialization, and adds CSS classes and a header badge, both
 * created lazily. Protected factory overrides supply Bootstrap settings, header filter settings,
 * edit form settings and child column collections. The typed public properties then cast those
 * base members back. Assign copies the Bootstrap-only values after the base copy, and badge text
 * is HTML-encoded through the owning grid.
 */
using System;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils.Design;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Its public Settings, SettingsHeaderFilter, SettingsEditForm and Columns casts depend on the
	/// factory overrides further down returning Bootstrap types.
	/// </summary>
	public class BootstrapGridViewDataColumn : GridViewDataColumn, IBootstrapGridViewColumn, IBSBadgeOwner {
		/// <summary>
		/// Stays null until CssClasses is first read.
		/// </summary>
		BootstrapGridViewColumnCssClasses cssClasses = null;
		BootstrapBadgeProperties badge;
		public BootstrapGridViewDataColumn() : base() { }
		public BootstrapGridViewDataColumn(string fieldName) : base(fieldName) { }
		public BootstrapGridViewDataColumn(string fieldName, string caption) : base(fieldName, caption) { }
		[
#pragma warning disable 0108
		AutoFormatEnable(),
#pragma warning restore 0108
		DefaultValue(HorizontalAlign.NotSet),
		Category("Layout"),
		Description("This property is not in effect for the BootstrapGridViewDataColumn class.")
		]
		public new HorizontalAlign HorizontalAlign {
			// Kept through the base enum-property helpers, with NotSet as the default.
			get { return (HorizontalAlign)GetEnumProperty("HorizontalAlign", HorizontalAlign.NotSet); }
			set { SetEnumProperty("HorizontalAlign", HorizontalAlign.NotSet, value); }
		}
		[
		Description("Gets settings of a badge displayed within the data column header."),
		Category("Appearance"),
		AutoFormatEnable(), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public BootstrapBadgeProperties HeaderBadge {
			get {
				// Created on first access with this column as owner; the same instance is reused,
				// and Assign copies into it.
				if(badge == null)
					badge = new BootstrapBadgeProperties(this);
				return badge;
			}
		}
		[
		Category("Appearance"), AutoFormatEnable(), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty),
		Description("Provides access to CSS classes applied to visual elements of a Grid View data column.")
		]
		public virtual BootstrapGridViewColumnCssClasses CssClasses {
			get {
				// Same lazy pattern; because Assign reads this getter, copying into a column that
				// never used CSS classes creates the object first.
				if(cssClasses == null)
					cssClasses = new BootstrapGridViewColumnCssClasses(this);
				return cssClasses;
			}
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Description("Provides access to a collection of columns that the current column combines."),
		TypeConverter(typeof(UniversalCollectionTypeConverter)),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapGridViewColumnCollection Columns {
			// The cast holds because CreateColumnCollection below returns a
			// BootstrapGridViewColumnCollection.
			get { return (BootstrapGridViewColumnCollection)base.Columns; }
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), Category("Behavior"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Provides access to the column's options.")
		]
		public new BootstrapGridViewDataColumnSettings Settings {
			// The cast depends on the factory from CreateSettings below producing
			// BootstrapGridViewDataColumnSettings.
			get { return (BootstrapGridViewDataColumnSettings)base.Settings; }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"),
		Description("Provides access to the column's header filter settings."),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapGridViewDataColumnHeaderFilterSettings SettingsHeaderFilter {
			// The cast depends on the factory from CreateSettingsHeaderFilter below producing the
			// Bootstrap header filter settings.
			get { return (BootstrapGridViewDataColumnHeaderFilterSettings)base.SettingsHeaderFilter; }
		}
		[
		Category("Behavior"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty),
		Description("Gets the settings of the edit cell which is displayed within the Edit Form and corresponds to the current data column.")
		]
		public new BootstrapGridColumnEditFormSettings SettingsEditForm {
			// Reads the base EditFormSettings, which CreateEditFormSettings supplies as the
			// Bootstrap type; the hidden EditFormSettings property returns this same object.
			get { return (BootstrapGridColumnEditFormSettings)base.EditFormSettings; }
		}
		[
		NotifyParentProperty(true), AutoFormatDisable(), Category("Behavior"), DefaultValue(true),
		Description("Specifies whether the data column is shown in the customization dialog.")
		]
		public new bool ShowInCustomizationDialog {
			// Routes through the hidden ShowInCustomizationForm, so both names share one value.
			get { return ShowInCustomizationForm; }
			set { ShowInCustomizationForm = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new GridViewCellStyle BatchEditModifiedCellStyle { get { return base.BatchEditModifiedCellStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override GridViewHeaderStyle HeaderStyle { get { return base.HeaderStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override GridViewCellStyle CellStyle { get { return base.CellStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new GridViewEditCellStyle EditCellStyle { get { return base.EditCellStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new GridViewEditFormCaptionStyle EditFormCaptionStyle { get { return base.EditFormCaptionStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new GridViewFilterCellStyle FilterCellStyle { get { return base.FilterCellStyle; } }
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
		public new bool ShowInFilterControl { get { return base.ShowInFilterControl; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new GridColumnEditFormSettings EditFormSettings { get { return base.EditFormSettings; } }
		[Browsable(false)]
		public virtual new BootstrapGridView Grid { get { return (BootstrapGridView)base.Grid; } }
		[Browsable(false)]
		public new BootstrapGridViewBandColumn ParentBand { get { return base.ParentBand as BootstrapGridViewBandColumn; } }
		protected override GridColumnEditFormSettings CreateEditFormSettings() {
			// Supplies the Bootstrap edit-form settings that SettingsEditForm casts to.
			return new BootstrapGridColumnEditFormSettings(this);
		}
		protected override Func<GridDataColumnAdapter, GridDataColumnSettings> CreateSettings() {
			// Returns a factory rather than an instance; each time it runs, it wraps the given
			// adapter in new Bootstrap settings.
			return a => new BootstrapGridViewDataColumnSettings(a);
		}
		protected override Func<GridDataColumnAdapter, GridDataColumnHeaderFilterSettings> CreateSettingsHeaderFilter() {
			return a => new BootstrapGridViewDataColumnHeaderFilterSettings(a);
		}
		protected override GridViewColumnCollection CreateColumnCollection() {
			return new BootstrapGridViewColumnCollection(this);
		}
		protected override EditPropertiesBase CreateEditProperties() {
			// Edit properties exist only in design mode, where a Bootstrap text box is used; at
			// run time null is returned.
			if(!this.IsDesignMode())
				return null;
			return new BootstrapTextBoxProperties();
		}
		public override void Assign(CollectionItem source) {
			// Base copy first; HorizontalAlign, CSS classes and the badge follow only when the
			// source is also a BootstrapGridViewDataColumn.
			base.Assign(source);
			BootstrapGridViewDataColumn src = source as BootstrapGridViewDataColumn;
			if(src != null) {
				HorizontalAlign = src.HorizontalAlign;
				CssClasses.Assign(src.CssClasses);
				HeaderBadge.Assign(src.HeaderBadge);
			}
		}
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			// HTML-encodes the badge text through the owning grid; without a grid, the text passes
			// through unchanged.
			if(Grid == null)
				return text;
			return Grid.HtmlEncode(text);
		}
	}
}
