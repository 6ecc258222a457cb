/*
 * Popup style classes for the tree list, built on the grid's popup style types.
 * TreeListPopupControlStyles overrides the grid factories so each popup slot (common, edit form,
 * customization window, filter builder, header filter) holds a tree-list subtype created with the
 * same tree list. Its typed properties read the base instance and cast it with as, so they return
 * null if the slot holds some other type. Several styles append a "MainArea" entry whose factory
 * creates a GridViewPopupMainAreaStyle; the typed MainArea getters cast to that type.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI.WebControls;
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Data.Filtering;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxTreeList {
	/// <summary>
	/// Customization window popup style: PopupControl is persisted as inner content, while Footer
	/// and ModalBackground are hidden from designers and never serialized.
	/// </summary>
	public class TreeListCustomizationWindowPopupStyle : GridPopupControlStyle {
		public TreeListCustomizationWindowPopupStyle(ASPxTreeList treeList) : base(treeList) { }
		[DescriptionAttribute("Gets the general style settings of popup elements within a tree list."), NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new AppearanceStyle PopupControl { get { return base.PopupControl; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new PopupWindowFooterStyle Footer { get { return base.Footer; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new PopupControlModalBackgroundStyle ModalBackground { get { return base.ModalBackground; } }
	}
	/// <summary>
	/// Edit form popup style exposing PopupControl and a MainArea typed as
	/// GridViewPopupMainAreaStyle for designers and markup.
	/// </summary>
	public class TreeListEditFormPopupStyle : GridPopupControlStyle {
		public TreeListEditFormPopupStyle(ASPxTreeList treeList) : base(treeList) { }
		[Description(""), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty)]
		public new AppearanceStyle PopupControl { get { return base.PopupControl; } }
		[Description(""), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty)]
		public new GridViewPopupMainAreaStyle MainArea { get { return base.MainArea as GridViewPopupMainAreaStyle; } }
		/// <summary>
		/// Keeps the base entries and appends a "MainArea" entry; the lambda builds a new
		/// GridViewPopupMainAreaStyle each time it is invoked.
		/// </summary>
		protected override void PopulateStyleInfoList(List<StyleInfo> list) {
			base.PopulateStyleInfoList(list);
			list.Add(new StyleInfo("MainArea", () => new GridViewPopupMainAreaStyle()));
		}
	}
	/// <summary>
	/// Filter builder popup style re-exposing PopupControl, MainArea and ButtonPanel as inner
	/// properties with tree-list descriptions.
	/// </summary>
	public class TreeListFilterBuilderPopupStyle : GridFilterBuilderPopupStyle {
		public TreeListFilterBuilderPopupStyle(ASPxTreeList treeList) : base(treeList) { }
		[AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		DescriptionAttribute("Gets the general style settings of popup elements within a tree list."), PersistenceMode(PersistenceMode.InnerProperty)]
		public new AppearanceStyle PopupControl { get { return base.PopupControl; } }
		[AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		DescriptionAttribute("Gets the style settings defining a filter builder's main area appearance."), PersistenceMode(PersistenceMode.InnerProperty)]
		public new GridViewPopupMainAreaStyle MainArea { get { return base.MainArea as GridViewPopupMainAreaStyle; } }
		[AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		DescriptionAttribute("Gets the style settings defining a filter builder's button panel appearance."), PersistenceMode(PersistenceMode.InnerProperty)]
		public new AppearanceStyle ButtonPanel { get { return base.ButtonPanel; } }
		/// <summary>
		/// Same "MainArea" registration as the edit form style, appended after the base list.
		/// </summary>
		protected override void PopulateStyleInfoList(List<StyleInfo> list) {
			base.PopulateStyleInfoList(list);
			list.Add(new StyleInfo("MainArea", () => new GridViewPopupMainAreaStyle()));
		}
	}
	/// <summary>
	/// Header filter popup style re-exposing PopupControl and a ButtonPanel typed as
	/// HeaderFilterButtonPanelStyles.
	/// </summary>
	public class TreeListHeaderFilterPopupStyle : GridHeaderFilterPopupStyle {
		public TreeListHeaderFilterPopupStyle(ASPxTreeList grid) : base(grid) { }
		[AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		DescriptionAttribute("Gets the general style settings of popup elements within a tree list."), PersistenceMode(PersistenceMode.InnerProperty)]
		public new AppearanceStyle PopupControl { get { return base.PopupControl; } }
		[AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		DescriptionAttribute("Gets the style settings defining a Header Filter's button panel appearance."), PersistenceMode(PersistenceMode.InnerProperty)]
		public new HeaderFilterButtonPanelStyles ButtonPanel { get { return base.ButtonPanel; } }
		/// <summary>
		/// Appends a "MainArea" entry here too, although this class declares no MainArea property
		/// of its own.
		/// </summary>
		protected override void PopulateStyleInfoList(List<StyleInfo> list) {
			base.PopulateStyleInfoList(list);
			list.Add(new StyleInfo("MainArea", () => new GridViewPopupMainAreaStyle()));
		}
	}
	/// <summary>
	/// Container for all popup styles of one tree list; the constructor hands that tree list to the
	/// base, and the factory overrides below pass it on to each child style.
	/// </summary>
	public class TreeListPopupControlStyles : GridPopupControlStyles {
		public TreeListPopupControlStyles(ASPxTreeList treeList) : base(treeList) { }
		[DescriptionAttribute("For internal use only.")]
		public ASPxTreeList TreeList { get { return (ASPxTreeList)Owner; } }
		[NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		DescriptionAttribute("Gets the style settings defining the common appearance of popup elements within a tree list."), AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new TreeListPopupControlStyle Common { get { return base.Common as TreeListPopupControlStyle; } }
		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		DescriptionAttribute("Gets the style settings defining the appearance of the Popup Edit Form within a tree list."), PersistenceMode(PersistenceMode.InnerProperty)]
		public new TreeListEditFormPopupStyle EditForm { get { return base.EditForm as TreeListEditFormPopupStyle; } }
		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		DescriptionAttribute("Gets the style settings defining the appearance of the Customization Window within a grid."), PersistenceMode(PersistenceMode.InnerProperty)]
		public new TreeListCustomizationWindowPopupStyle CustomizationWindow { get { return base.CustomizationWindow as TreeListCustomizationWindowPopupStyle; } }
		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		DescriptionAttribute("Gets the style settings defining the appearance of the Filter Control within a tree list."), PersistenceMode(PersistenceMode.InnerProperty)]
		public new TreeListFilterBuilderPopupStyle FilterBuilder { get { return base.FilterBuilder as TreeListFilterBuilderPopupStyle; } }
		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		DescriptionAttribute("Gets the style settings defining the appearance of the header filter within a tree list."), PersistenceMode(PersistenceMode.InnerProperty)]
		public new TreeListHeaderFilterPopupStyle HeaderFilter { get { return base.HeaderFilter as TreeListHeaderFilterPopupStyle; } }
		/// <summary>
		/// Each factory passes the same TreeList, so every child popup style shares this tree list
		/// as its owner.
		/// </summary>
		protected override GridPopupControlStyle CreateCommonStyle() { return new TreeListPopupControlStyle(TreeList); }
		protected override GridPopupControlStyle CreateCustomizationWindowStyle() { return new TreeListCustomizationWindowPopupStyle(TreeList); }
		protected override GridPopupControlStyle CreateEditFormStyle() { return new TreeListEditFormPopupStyle(TreeList); }
		protected override GridFilterBuilderPopupStyle CreateFilterBuilderStyle() { return new TreeListFilterBuilderPopupStyle(TreeList); }
		protected override GridHeaderFilterPopupStyle CreateHeaderFilterStyle() { return new TreeListHeaderFilterPopupStyle(TreeList); }
	}
	/// <summary>
	/// Common popup style for the tree list; it re-exposes PopupControl and registers a "MainArea"
	/// entry like the other popup styles.
	/// </summary>
	public class TreeListPopupControlStyle : GridPopupControlStyle {
		public TreeListPopupControlStyle(ASPxTreeList treeList) : base(treeList) { }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		DescriptionAttribute("Gets the general style settings of popup elements within a tree list."), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty)]
		public new AppearanceStyle PopupControl { get { return base.PopupControl; } }
		protected override void PopulateStyleInfoList(List<StyleInfo> list) {
			base.PopulateStyleInfoList(list);
			list.Add(new StyleInfo("MainArea", () => new GridViewPopupMainAreaStyle()));
		}
	}
}
