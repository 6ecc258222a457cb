/*
 * Defines named layout elements and groups that hold child layout elements. Plain groups and
 * tabbed groups keep their visual options in group-specific decoration objects, and the generic
 * subclasses retype the child collection to a view model. To the layout builder, every group
 * reports a 12-column container and is always adaptive. The child collection is created lazily by
 * GetCollection and owned by the group. Assign copies the name, caption and children after the
 * base spans and decoration.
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
	/// <summary>
	/// Unlike fields, named elements use Name as the layout builder's element name.
	/// </summary>
	public abstract class BootstrapDialogNamedLayoutElement : BootstrapDialogLayoutElement, IDialogNamedLayoutElement {
		[
		Localizable(false),
		AutoFormatEnable,
		MergableProperty(false),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.Attribute),
		]
		public string Name { get; set; }
		/// <summary>
		/// Only Name is added here. Spans and decoration are copied by the base call.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var sourceLayoutElement = source as BootstrapDialogNamedLayoutElement;
			if(sourceLayoutElement == null) return;
			Name = sourceLayoutElement.Name;
		}
		#region IDialogNamedLayoutElement
		string IDialogNamedLayoutElement.ElementName {
			get { return Name; }
			set { Name = value; }
		}
		#endregion
	}
	/// <summary>
	/// This shared base for plain and tabbed groups supplies the caption and the child element
	/// list.
	/// </summary>
	public abstract class BootstrapDialogFieldGroupBase : BootstrapDialogNamedLayoutElement, IDialogFieldGroupBase {
		public BootstrapDialogFieldGroupBase() : base() {
		}
		[ 
		Localizable(false),
		AutoFormatEnable,
		MergableProperty(false),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.Attribute),
		]
		public string Caption { get; set; }
		[
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Localizable(false),
		MergableProperty(false),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		]
		public BootstrapDialogLayoutElementCollection LayoutElements { get { return GetCollection(() => CreateLayoutElementCollection()); } }
		/// <summary>
		/// Virtual so the generic groups can supply a view-model-typed collection under the same
		/// cache key.
		/// </summary>
		protected virtual BootstrapDialogLayoutElementCollection CreateLayoutElementCollection() {
			return BootstrapDialogUtils.CreateLayoutElementCollection<BootstrapDialogLayoutElementCollection>(Settings);
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var sourceItem = source as BootstrapDialogFieldGroupBase;
			if(sourceItem == null) return;
			Caption = sourceItem.Caption;
			// Reading LayoutElements on both sides creates the collections if needed before the
			// children are copied.
			LayoutElements.Assign(sourceItem.LayoutElements);
		}
		#region IDialogFieldGroup
		/// <summary>
		/// Returns the live collection, not a copy.
		/// </summary>
		IDialogCollection<IDialogLayoutElement> IDialogElementContainer.GetLayoutElements() {
			return LayoutElements;
		}
		/// <summary>
		/// Always true, and the setter discards its value.
		/// </summary>
		bool IDialogFieldGroupBase.IsAdaptive {
			get { return true; }
			set { }
		}
		#endregion
		#region IDialogElementContainer
		/// <summary>
		/// Fixed at 12 columns, so the children's ColSpan values are measured against 12.
		/// Assignments are ignored.
		/// </summary>
		int IDialogElementContainer.ColCount { get { return 12; } set { } }
		#endregion
		#region IDialogFieldGroupBase
		/// <summary>
		/// Always 0, and the setter discards its value.
		/// </summary>
		int IDialogFieldGroupBase.SingleColumnOrder {
			get { return 0; }
			set { }
		}
		#endregion
	}
	public class BootstrapDialogFieldGroup : BootstrapDialogFieldGroupBase, IDialogFieldGroup {
		/// <summary>
		/// The group options below live in the decoration, so Assign copies them through the base.
		/// </summary>
		public BootstrapFormLayoutGroupCssClasses CssClasses { get { return ElementDecoration.CssClasses; } }
		public BootstrapLayoutGroupDecoration Decoration {
			get { return ElementDecoration.Decoration; }
			set { ElementDecoration.Decoration = value; }
		}
		public DefaultBoolean ShowCaption {
			// An unset (null) ShowCaption reads back as DefaultBoolean.Default.
			get { return ElementDecoration.ShowCaption ?? DefaultBoolean.Default; }
			set { ElementDecoration.ShowCaption = value; }
		}
		/// <summary>
		/// Valid because CreateElementDecoration below creates a group decoration.
		/// </summary>
		protected BootstrapDialogLayoutGroupDecoration ElementDecoration {
			get { return (BootstrapDialogLayoutGroupDecoration)base.ElementDecoration; }
		}
		protected override BootstrapDialogLayoutElementDecoration CreateElementDecoration() {
			return new BootstrapDialogLayoutGroupDecoration();
		}
	}
	public abstract class BootstrapDialogFieldGroup<TViewModel> : BootstrapDialogFieldGroup 
		where TViewModel : DialogViewModelBase {
		[
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Localizable(false),
		MergableProperty(false),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		]
		public new BootstrapDialogLayoutElementCollection<TViewModel> LayoutElements { get { return (BootstrapDialogLayoutElementCollection<TViewModel>)base.LayoutElements; } }
		/// <summary>
		/// Supplies the typed collection that the LayoutElements cast above depends on.
		/// </summary>
		protected override BootstrapDialogLayoutElementCollection CreateLayoutElementCollection() {
			return BootstrapDialogUtils.CreateLayoutElementCollection<BootstrapDialogLayoutElementCollection<TViewModel>>(Settings);
		}
	}
	public class BootstrapDialogTabbedFieldGroup : BootstrapDialogFieldGroupBase, IDialogTabbedFieldGroup {
		public BootstrapFormTabbedLayoutGroupCssClasses CssClasses { get { return ElementDecoration.CssClasses; } }
		public BootstrapTabbedLayoutGroupTabPageSettings SettingsTabPages {
			get { return ElementDecoration.SettingsTabPages; }
		}
		/// <summary>
		/// Stored in the tabbed decoration and copied by Assign along with the tab page settings.
		/// </summary>
		public int ActiveTabIndex {
			get { return ElementDecoration.ActiveTabIndex; }
			set { ElementDecoration.ActiveTabIndex = value; }
		}
		/// <summary>
		/// Valid because CreateElementDecoration below creates a tabbed group decoration.
		/// </summary>
		protected BootstrapDialogLayoutTabbedGroupDecoration ElementDecoration {
			get { return (BootstrapDialogLayoutTabbedGroupDecoration)base.ElementDecoration; }
		}
		protected override BootstrapDialogLayoutElementDecoration CreateElementDecoration() {
			return new BootstrapDialogLayoutTabbedGroupDecoration();
		}
	}
	public abstract class BootstrapDialogTabbedFieldGroup<TViewModel> : BootstrapDialogTabbedFieldGroup 
		where TViewModel : DialogViewModelBase {
		[
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Localizable(false),
		MergableProperty(false),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		]
		public new BootstrapDialogLayoutElementCollection<TViewModel> LayoutElements { get { return (BootstrapDialogLayoutElementCollection<TViewModel>)base.LayoutElements; } }
		protected override BootstrapDialogLayoutElementCollection CreateLayoutElementCollection() {
			return BootstrapDialogUtils.CreateLayoutElementCollection<BootstrapDialogLayoutElementCollection<TViewModel>>(Settings);
		}
	}
}
