/*
 * Defines the abstract base for Bootstrap card view edit columns, one concrete column per editor
 * type, and a factory that picks a column from a data type. The concrete columns share one
 * pattern. CreateEditProperties supplies a Bootstrap editor properties object owned by the column.
 * A typed property downcasts the inherited PropertiesEdit back to that type.
 * GetDesignTimeHiddenPropertyNames merges a property name into the base list. The base class hides
 * PropertiesEdit and ignores writes to it, so the editor is configured through the typed property.
 * Check and date columns also report their XLS export data type; the hyperlink column adds a
 * stored flag and the date column forwards ID lookups.
 */
using DevExpress.Data;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System;
using System.ComponentModel;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Parses markup for these columns with the plain ASP.NET ControlBuilder rather than one
	/// inherited from the base classes.
	/// </summary>
	[ControlBuilder(typeof(System.Web.UI.ControlBuilder))]
	public abstract class BootstrapCardViewEditColumn : BootstrapCardViewColumn {
		public BootstrapCardViewEditColumn() {
		}
		public BootstrapCardViewEditColumn(String fieldName)
			: base(fieldName) {
		}
		public BootstrapCardViewEditColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false),
		PersistenceMode(PersistenceMode.Attribute),
		Localizable(false)]
		public override EditPropertiesBase PropertiesEdit {
			// Reads return the editor properties the base builds through the subclass's
			// CreateEditProperties override.
			get { return base.PropertiesEdit; }
			// The empty setter discards every assignment, so markup or code cannot replace the
			// editor object a column was built with.
			set { }
		}
		/// <summary>
		/// Maps a field's data type to a column: null gives a text column, DateTime a date column,
		/// bool a check column, and every other type a text column.
		/// </summary>
		public static BootstrapCardViewEditColumn CreateColumn(Type dataType) {
			if(dataType == null)
				return new BootstrapCardViewTextColumn();
			// The comparisons below use the type returned by ReflectionUtils.StripNullableType,
			// not the type passed in.
			dataType = ReflectionUtils.StripNullableType(dataType);
			// Exact type equality is used, so a type such as DateTimeOffset is not DateTime and
			// falls through to the text column.
			if(dataType.Equals(typeof(DateTime)))
				return new BootstrapCardViewDateColumn();
			if(dataType.Equals(typeof(bool)))
				return new BootstrapCardViewCheckColumn();
			return new BootstrapCardViewTextColumn();
		}
	}
	public class BootstrapCardViewTextColumn : BootstrapCardViewEditColumn {
		/// <summary>
		/// The parameterless constructor passes an empty field name; the same pattern repeats in
		/// every column below.
		/// </summary>
		public BootstrapCardViewTextColumn()
			: base(String.Empty) {
		}
		/// <summary>
		/// A field name alone gets an empty caption.
		/// </summary>
		public BootstrapCardViewTextColumn(String fieldName)
			: base(fieldName, String.Empty) {
		}
		public BootstrapCardViewTextColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Behavior"),
		Description("Gets the column editor's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapTextBoxProperties PropertiesTextEdit { get { return (BootstrapTextBoxProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() {
			// Unlike the base column, this builds the editor in every mode, with the column as its
			// owner.
			return new BootstrapTextBoxProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			// Extends rather than replaces the base list of names hidden at design time, merging
			// in the typed editor property.
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] {
				"PropertiesTextEdit",
			});
		}
	}
	public class BootstrapCardViewButtonEditColumn : BootstrapCardViewEditColumn {
		public BootstrapCardViewButtonEditColumn()
			: base(String.Empty) {
		}
		public BootstrapCardViewButtonEditColumn(String fieldName)
			: base(fieldName, String.Empty) {
		}
		public BootstrapCardViewButtonEditColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Behavior"),
		Description("Gets the column editor's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapButtonEditProperties PropertiesButtonEdit { get { return (BootstrapButtonEditProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapButtonEditProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] {
				"PropertiesButtonEdit",
			});
		}
	}
	public class BootstrapCardViewMemoColumn : BootstrapCardViewEditColumn {
		public BootstrapCardViewMemoColumn()
			: base(String.Empty) {
		}
		public BootstrapCardViewMemoColumn(String fieldName)
			: base(fieldName, String.Empty) {
		}
		public BootstrapCardViewMemoColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Behavior"), 
		Description("Gets the column editor's settings."), 
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapMemoProperties PropertiesMemoEdit { get { return (BootstrapMemoProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapMemoProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] {
				"PropertiesMemoEdit",
			});
		}
	}
	public class BootstrapCardViewHyperLinkColumn : BootstrapCardViewEditColumn, IBootstrapGridHyperLinkColumn {
		public BootstrapCardViewHyperLinkColumn()
			: base(String.Empty) {
		}
		public BootstrapCardViewHyperLinkColumn(String fieldName)
			: base(fieldName, String.Empty) {
		}
		public BootstrapCardViewHyperLinkColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Behavior"),
		Description("Gets the column editor's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapHyperLinkProperties PropertiesHyperLinkEdit { get { return (BootstrapHyperLinkProperties)PropertiesEdit; } }
		[
		Description("Specifies whether or not the value from the column's data field can be used as a column cell's display text."),
		DefaultValue(true), AutoFormatDisable(), NotifyParentProperty(true)]
		public bool ShowUrlAsDisplayText {
			// Stored in the base property bag under "ShowUrlAsDisplayText" with true as the
			// default, so the flag reads true until set to false.
			get { return GetBoolProperty("ShowUrlAsDisplayText", true); }
			set { SetBoolProperty("ShowUrlAsDisplayText", true, value); }
		}
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapHyperLinkProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] {
				"PropertiesHyperLinkEdit",
			});
		}
		public override void Assign(CollectionItem source) {
			// The base Assign already copies alignment, CSS classes and badge from a Bootstrap
			// column source, so only the hyperlink flag is added here.
			base.Assign(source);
			// Sources of other column types leave ShowUrlAsDisplayText unchanged.
			BootstrapCardViewHyperLinkColumn template = source as BootstrapCardViewHyperLinkColumn;
			if(template != null) {
				ShowUrlAsDisplayText = template.ShowUrlAsDisplayText;
			}
		}
	}
	public class BootstrapCardViewCheckColumn : BootstrapCardViewEditColumn {
		public BootstrapCardViewCheckColumn()
			: base(String.Empty) {
		}
		public BootstrapCardViewCheckColumn(String fieldName)
			: base(fieldName, String.Empty) {
		}
		public BootstrapCardViewCheckColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Behavior"),
		Description("Gets the column editor's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapCheckBoxProperties PropertiesCheckEdit { get { return (BootstrapCheckBoxProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapCheckBoxProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] {
				"PropertiesCheckEdit",
			});
		}
		/// <summary>
		/// Reports bool as the data type for XLS export instead of the base class's choice.
		/// </summary>
		protected override Type GetXlsExportDataType() {
			return typeof(bool);
		}
	}
	public class BootstrapCardViewDateColumn : BootstrapCardViewEditColumn, IDateEditIDResolver {
		public BootstrapCardViewDateColumn()
			: base(String.Empty) {
		}
		public BootstrapCardViewDateColumn(String fieldName)
			: base(fieldName, String.Empty) {
		}
		public BootstrapCardViewDateColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Behavior"),
		Description("Gets the column editor's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapDateEditProperties PropertiesDateEdit { get { return (BootstrapDateEditProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapDateEditProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] {
				"PropertiesDateEdit",
			});
		}
		/// <summary>
		/// Reports DateTime as the data type for XLS export.
		/// </summary>
		protected override Type GetXlsExportDataType() {
			return typeof(DateTime);
		}
		/// <summary>
		/// Forwards the lookup to the column adapter; the explicit cast throws InvalidCastException
		/// if the adapter does not implement IDateEditIDResolver.
		/// </summary>
		string IDateEditIDResolver.GetDateEditIdByDataItemName(string dataItemName) {
			return ((IDateEditIDResolver)ColumnAdapter).GetDateEditIdByDataItemName(dataItemName);
		}
		/// <summary>
		/// Forwards to the column adapter under the same cast rule as the lookup above.
		/// </summary>
		string[] IDateEditIDResolver.GetPossibleDataItemNames() {
			return ((IDateEditIDResolver)ColumnAdapter).GetPossibleDataItemNames();
		}
	}
	public class BootstrapCardViewSpinEditColumn : BootstrapCardViewEditColumn {
		public BootstrapCardViewSpinEditColumn()
			: base(String.Empty) {
		}
		public BootstrapCardViewSpinEditColumn(String fieldName)
			: base(fieldName, String.Empty) {
		}
		public BootstrapCardViewSpinEditColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Behavior"),
		Description("Gets the column editor's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapSpinEditProperties PropertiesSpinEdit { get { return (BootstrapSpinEditProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapSpinEditProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] {
				"PropertiesSpinEdit",
			});
		}
	}
	public class BootstrapCardViewTimeEditColumn : BootstrapCardViewEditColumn {
		public BootstrapCardViewTimeEditColumn()
			: base(String.Empty) {
		}
		public BootstrapCardViewTimeEditColumn(String fieldName)
			: base(fieldName, String.Empty) {
		}
		public BootstrapCardViewTimeEditColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Behavior"),
		Description("Gets the column editor's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapTimeEditProperties PropertiesTimeEdit { get { return (BootstrapTimeEditProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() {
			return new BootstrapTimeEditProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] {
				"PropertiesTimeEdit",
			});
		}
	}
	public class BootstrapCardViewComboBoxColumn : BootstrapCardViewEditColumn {
		public BootstrapCardViewComboBoxColumn()
			: base(String.Empty) {
		}
		public BootstrapCardViewComboBoxColumn(String fieldName)
			: base(fieldName, String.Empty) {
		}
		public BootstrapCardViewComboBoxColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Behavior"),
		Description("Gets the column editor's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapComboBoxProperties PropertiesComboBox { get { return (BootstrapComboBoxProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() {
			// The nested object initializer sets PreventSaveItemsInViewState on the existing
			// ListBoxProperties object of the new combo box properties rather than assigning a new
			// list box object.
			return new BootstrapComboBoxProperties(this) { ListBoxProperties = { PreventSaveItemsInViewState = true } };
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] {
				"PropertiesComboBox",
			});
		}
	}
	public class BootstrapCardViewTagBoxColumn : BootstrapCardViewEditColumn {
		public BootstrapCardViewTagBoxColumn()
			: base(String.Empty) {
		}
		public BootstrapCardViewTagBoxColumn(String fieldName)
			: base(fieldName, String.Empty) {
		}
		public BootstrapCardViewTagBoxColumn(String fieldName, String caption)
			: base(fieldName, caption) {
		}
		[
		Category("Behavior"),
		Description("Gets the column editor's settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapTagBoxProperties PropertiesTagBox { get { return (BootstrapTagBoxProperties)PropertiesEdit; } }
		protected override EditPropertiesBase CreateEditProperties() {
			// Tag box columns get BootstrapTagBoxProperties owned by the column, like the other
			// editors here.
			return new BootstrapTagBoxProperties(this);
		}
		protected override string[] GetDesignTimeHiddenPropertyNames() {
			return DataUtils.MergeStringArrays(base.GetDesignTimeHiddenPropertyNames(), new string[] {
				"PropertiesTokenBox",
			});
		}
	}
}
