/*
 * Defines the Bootstrap card view's column collection and its base data column. The collection
 * reports IBootstrapCardViewColumn as its known item type through GetKnownType and exposes its
 * owner grid typed as BootstrapCardView. The column adds a horizontal alignment kept in the base
 * property store, badge and CSS class objects created on first access, and Bootstrap-typed
 * settings objects that the base builds from the factories overridden here. Several inherited
 * styling and visibility members are re-declared only to hide them from designers. Assign copies
 * base state first, then the Bootstrap-specific values when the source is also a
 * BootstrapCardViewColumn.
 */
using System;
using System.Collections;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.Data;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewColumnCollection : CardViewColumnCollection {
		public BootstrapCardViewColumnCollection(IWebControlObject webControlObject) 
			: base(webControlObject) {
		}
		[ Browsable(false)]
		public virtual new BootstrapCardView CardView { 
			// The explicit cast assumes the owner grid is a BootstrapCardView; a non-null grid of
			// another type makes this getter throw InvalidCastException, while a null grid yields
			// null.
			get { return (BootstrapCardView)base.Grid; } 
		}
		protected override Type GetKnownType() {
			return typeof(IBootstrapCardViewColumn);
		}
	}
	
	public class BootstrapCardViewColumn : CardViewColumn, IBootstrapCardViewColumn, IBSBadgeOwner {
		/// <summary>
		/// Null until CssClasses is first read, then kept for the column's lifetime.
		/// </summary>
		BootstrapCardViewColumnCssClasses cssClasses = null;
		/// <summary>
		/// Backing field for HeaderBadge, null until first read; the badge is created with this
		/// column, an IBSBadgeOwner, as its owner.
		/// </summary>
		BootstrapBadgeProperties badge = null;
		public BootstrapCardViewColumn() {
		}
		public BootstrapCardViewColumn(String fieldName)
			: base(fieldName) {
		}
		public BootstrapCardViewColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Layout"),
		Description("Specifies the card view column's horizontal alignment."),
		DefaultValue(HorizontalAlign.NotSet),
		AutoFormatEnable,
		]
		public HorizontalAlign HorizontalAlign {
			// The value lives in the base property bag under the key "HorizontalAlign"; NotSet is
			// the default passed to both the getter and the setter.
			get { return (HorizontalAlign)GetEnumProperty("HorizontalAlign", HorizontalAlign.NotSet); }
			set { SetEnumProperty("HorizontalAlign", HorizontalAlign.NotSet, value); }
		}
		[
		Description("Gets settings of a badge displayed within the column header."),
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Appearance"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable
		]
		public BootstrapBadgeProperties HeaderBadge {
			get {
				// Created on demand so callers such as Assign always get a live object to read
				// from or write into.
				if(badge == null)
					badge = new BootstrapBadgeProperties(this);
				return badge;
			}
		}
		[
		Description("Provides access to CSS classes applied to visual elements of a Card View data column."),
		Category("Appearance"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable,
		PersistenceModeAttribute(PersistenceMode.InnerProperty)
		]
		public virtual BootstrapCardViewColumnCssClasses CssClasses {
			get {
				if(cssClasses == null)
					cssClasses = new BootstrapCardViewColumnCssClasses(this);
				return cssClasses;
			}
		}
		[
		Description("Provides access to the column's options."),
		Category("Behavior"),
		NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public new BootstrapCardViewColumnSettings Settings {
			// The downcast relies on CreateSettings below, which makes the base build
			// BootstrapCardViewColumnSettings.
			get { return (BootstrapCardViewColumnSettings)base.Settings; }
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Behavior"),
		NotifyParentProperty(true),
		Description("Provides access to the column's header filter settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public new BootstrapCardViewDataColumnHeaderFilterSettings SettingsHeaderFilter {
			// The downcast relies on CreateSettingsHeaderFilter below returning the Bootstrap
			// header filter settings type.
			get { return (BootstrapCardViewDataColumnHeaderFilterSettings)base.SettingsHeaderFilter; }
		}
		[Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public new CardViewStyleBase BatchEditModifiedCellStyle {
			get { return base.BatchEditModifiedCellStyle; }
		}
		[Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public override CardViewHeaderStyle HeaderStyle {
			get { return base.HeaderStyle; }
		}
		[Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public new CardViewExportAppearance ExportCellStyle {
			get { return base.ExportCellStyle; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new bool ShowInCustomizationForm {
			get {
				return base.ShowInCustomizationForm;
			}
			set {
				base.ShowInCustomizationForm = value;
			}
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new bool ShowInFilterControl {
			// Only a getter is declared, so code typed as this class cannot assign the value; the
			// base setter is still reachable through a base-typed reference.
			get {
				return base.ShowInFilterControl;
			}
		}
		[Browsable(false)]
		public virtual new BootstrapCardView CardView { 
			// Same cast rule as the collection: a non-null card view of another type throws
			// InvalidCastException.
			get { return (BootstrapCardView)base.CardView; } 
		}
		/// <summary>
		/// Returns a factory, not an instance; the base calls it with the column adapter when it
		/// builds the settings.
		/// </summary>
		protected override Func<GridDataColumnAdapter, GridDataColumnSettings> CreateSettings() {
			return (a) => new BootstrapCardViewColumnSettings(a);
		}
		protected override Func<GridDataColumnAdapter, GridDataColumnHeaderFilterSettings> CreateSettingsHeaderFilter() {
			return (a) => new BootstrapCardViewDataColumnHeaderFilterSettings(a);
		}
		protected override EditPropertiesBase CreateEditProperties() {
			// Outside design mode no editor properties are created and null is returned; edit
			// column subclasses override this to always supply their own editor.
			if(!this.IsDesignMode())
				return null;
			// At design time a text box editor with no owner stands in.
			return new BootstrapTextBoxProperties(null);
		}
		protected override IList GetDesignTimeItems() {
			return null;
		}
		public override void Assign(CollectionItem source) {
			// Base state is copied first so the Bootstrap-specific values below land on top of it.
			base.Assign(source);
			// A source of any other column type is still accepted; only the base state is copied
			// from it.
			BootstrapCardViewColumn template = source as BootstrapCardViewColumn;
			if(template != null) {
				HorizontalAlign = template.HorizontalAlign;
				// The CssClasses and HeaderBadge getters create their objects lazily on both
				// sides, so neither Assign call meets null.
				CssClasses.Assign(template.CssClasses);
				HeaderBadge.Assign(template.HeaderBadge);
			}
		}
		#region IBSBadgeOwner
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			// Without an owning card view the badge text is returned unchanged; otherwise it is
			// HTML-encoded through the grid.
			if (CardView == null)
				return text;
			return CardView.HtmlEncode(text);
		}
		#endregion
	}
	
}
