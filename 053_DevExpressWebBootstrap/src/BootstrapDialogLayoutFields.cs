/*
 * Defines dialog fields that bind to a view model member by FieldName. Caption, help text and CSS
 * settings are stored in an item-specific decoration that the factory override creates.
 * BootstrapDialogField adds a lazily created collection of nested fields, and its generic subclass
 * swaps in a view-model-typed version of that collection. Assign chains through the hierarchy,
 * copying spans and decoration, then FieldName, then the nested fields.
 */
using System;
using System.ComponentModel;
using System.Linq.Expressions;
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap {
	public abstract class BootstrapDialogFieldBase : BootstrapDialogLayoutElement, IDialogFieldBase {
		public BootstrapDialogFieldBase() : base() { }
		[
		Localizable(false),
		AutoFormatEnable,
		MergableProperty(false),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.Attribute),
		]
		public string FieldName { get; set; }
		/// <summary>
		/// These properties forward to the decoration, so the base Assign already copies them.
		/// </summary>
		public BootstrapLayoutItemHelpTextPosition HelpTextPosition {
			get { return ElementDecoration.HelpTextPosition; }
			set { ElementDecoration.HelpTextPosition = value; }
		}
		public BootstrapLayoutItemCaptionPosition CaptionPosition {
			get { return ElementDecoration.CaptionPosition; }
			set { ElementDecoration.CaptionPosition = value; }
		}
		public DefaultBoolean ShowCaption {
			// An unset (null) ShowCaption reads back as DefaultBoolean.Default.
			get { return ElementDecoration.ShowCaption ?? DefaultBoolean.Default; }
			set { ElementDecoration.ShowCaption = value; }
		}
		public BootstrapFormLayoutItemCssClasses CssClasses {
			get { return ElementDecoration.CssClasses; }
		}
		/// <summary>
		/// The cast holds because CreateElementDecoration below returns this type. An override that
		/// returns another decoration type makes these getters throw.
		/// </summary>
		protected BootstrapDialogLayoutItemDecoration ElementDecoration {
			get { return (BootstrapDialogLayoutItemDecoration)base.ElementDecoration; }
		}
		protected override BootstrapDialogLayoutElementDecoration CreateElementDecoration() {
			return new BootstrapDialogLayoutItemDecoration();
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var sourceItem = source as BootstrapDialogFieldBase;
			if(sourceItem == null) return;
			FieldName = sourceItem.FieldName;
		}
		#region IDialogNamedLayoutElement
		/// <summary>
		/// For fields, the layout builder's element name is FieldName, not a separate Name.
		/// </summary>
		string IDialogNamedLayoutElement.ElementName {
			get { return FieldName; }
			set { FieldName = value; }
		}
		#endregion
		#region IDialogFieldBase
		/// <summary>
		/// Always reports order 0, and assignments are discarded.
		/// </summary>
		int IDialogFieldBase.SingleColumnOrder {
			get { return 0; }
			set { }
		}
		#endregion
	}
	public class BootstrapDialogField : BootstrapDialogFieldBase, IDialogField {
		[
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Localizable(false),
		MergableProperty(false),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		]
		public BootstrapDialogNestedFieldCollection NestedFields { get { return GetCollection(() => CreateNestedFields()); } }
		/// <summary>
		/// Virtual so the generic subclass can supply a typed collection. Because the getter lambda
		/// stays the same, the typed collection is cached under the same key.
		/// </summary>
		protected virtual BootstrapDialogNestedFieldCollection CreateNestedFields() {
			return BootstrapDialogUtils.CreateLayoutElementCollection<BootstrapDialogNestedFieldCollection>(Settings);
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var sourceItem = source as BootstrapDialogField;
			if(sourceItem == null) return;
			// Reading NestedFields on either side creates that collection if it does not exist
			// yet.
			NestedFields.Assign(sourceItem.NestedFields);
		}
		#region IDialogField
		IDialogCollection<IDialogNestedField> IDialogField.GetNestedFields() {
			return NestedFields;
		}
		#endregion
	}
	public abstract class BootstrapDialogField<TViewModel> : BootstrapDialogField 
		where TViewModel : DialogViewModelBase {
		[
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Localizable(false),
		MergableProperty(false),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		]
		public new BootstrapDialogNestedFieldCollection<TViewModel> NestedFields { get { return (BootstrapDialogNestedFieldCollection<TViewModel>)base.NestedFields; } }
		protected override BootstrapDialogNestedFieldCollection CreateNestedFields() {
			return BootstrapDialogUtils.CreateLayoutElementCollection<BootstrapDialogNestedFieldCollection<TViewModel>>(Settings);
		}
	}
}
