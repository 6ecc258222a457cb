using System;
using System.ComponentModel;
using System.Security.Permissions;
using System.Web.UI;
using System.Web.UI.Design;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Web.ASPxTreeList;
using DevExpress.Web.Internal;
using DevExpress.Web.FilterControl;
using DevExpress.Web.Internal.XtraSerializers;

namespace DevExpress.Web.ASPxTreeList {
	public class TreeListDataColumn : TreeListColumn, IDataSourceViewSchemaAccessor, IWebGridDataColumnBase, IWebGridColumn, IFilterColumn, IFilterablePropertyInfo {
		ITemplate dataCellTemplate = null;
		ITemplate editCellTemplate = null;
		ITemplate filterCellTemplate = null;
		EditPropertiesBase propertiesEdit = null;
		TreeListColumnEditFormSettings editFormSettings = null;
		TreeListColumnSettingsHeaderFilter settingsHeaderFilter = null;
		TreeListCellStyle editCellStyle = null;
		TreeListCellStyle editFormCaptionStyle = null;
		TreeListFilterCellStyle filterCellStyle = null;
		TreeListFilterCellStyle batchEditModifiedCellStyle = null;

		public TreeListDataColumn() {
			ColumnAdapter = new TreeListColumnAdapter(this);
			this.editFormSettings = new TreeListColumnEditFormSettings(this);
			this.settingsHeaderFilter = new TreeListColumnSettingsHeaderFilter(ColumnAdapter);
			this.editCellStyle = new TreeListCellStyle();
			this.editFormCaptionStyle = new TreeListCellStyle();
			this.filterCellStyle = new TreeListFilterCellStyle();
			this.batchEditModifiedCellStyle = new TreeListFilterCellStyle();
		}
		public TreeListDataColumn(string fieldName)
			: this() {
			this.FieldName = fieldName;
		}
		public TreeListDataColumn(string fieldName, string caption)
			: this(fieldName) {
			this.Caption = caption;
		}
		internal static TreeListDataColumn CreateInstance(Type dataType) {
			if(dataType == typeof(DateTime))
				return new TreeListDateTimeColumn();
			else if(dataType == typeof(bool))
				return new TreeListCheckColumn();
			return new TreeListTextColumn();
		}
		[
		NotifyParentProperty(true), Category("Behavior"), AutoFormatDisable, DefaultValue(false),
		Description("Gets or sets whether end-users are allowed to edit the column's cell values.")
		]
		public bool ReadOnly {
			get { return GetBoolProperty("ReadOnly", false); }
			set {
				SetBoolProperty("ReadOnly", false, value);
			}
		}
		[
		NotifyParentProperty(true), Category("Appearance"), AutoFormatDisable, DefaultValue(0),
		Description("Gets or sets the column's export width.")
		]
		public int ExportWidth {
			get { return GetIntProperty("ExportWidth", 0); }
			set {
				CommonUtils.CheckNegativeValue(value, "ExportWidth");
				SetIntProperty("ExportWidth", 0, value);
			}
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Category("Behavior"),
		Description("Gets the settings of the edit cell which is displayed within the Edit Form and corresponds to the current data column."),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable
		]
		public TreeListColumnEditFormSettings EditFormSettings {
			get { return editFormSettings; }
		}
		[
		NotifyParentProperty(true), Category("Behavior"), AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty), Description("")
		]
		public TreeListColumnSettingsHeaderFilter SettingsHeaderFilter {
			get { return settingsHeaderFilter; }
		}
		[
		Category("Data"), TypeConverter(typeof(DataSourceViewSchemaConverter)), Localizable(false), DefaultValue(""),
		Description("Gets or sets the name of the database field assigned to the current column."),
		AutoFormatDisable, NotifyParentProperty(true)
		]
		public virtual string FieldName {
			get { return GetStringProperty("FieldName", string.Empty); }
			set {
				SetStringProperty("FieldName", string.Empty, value);
				OnColumnChanged();
			}
		}
		[
		Category("Data"), DefaultValue(-1), NotifyParentProperty(true), AutoFormatDisable,
		Description("Gets or sets the column's position among sorted columns.")
		]
		public virtual int SortIndex {
			get { return GetIntProperty("SortIndex", -1); }
			set {
				if(value != SortIndex) {
					if(TreeList != null) TreeList.UpdateDataColumnSortIndex(this, value);
					else SetSortIndex(value);
				}
			}
		}
		[
		Category("Data"), DefaultValue(ColumnSortOrder.None), NotifyParentProperty(true), AutoFormatDisable,
		Description("Gets or sets the column's sort order.")
		]
		public virtual ColumnSortOrder SortOrder {
			get { return GetEnumProperty("SortOrder", ColumnSortOrder.None); }
			set {
				if(value != SortOrder) {
					if(TreeList != null) TreeList.UpdateDataColumnSortOrder(this, value);
					else SetSortOrder(value);
				}
			}
		}
		[
		Category("Data"), DefaultValue(DefaultBoolean.Default), NotifyParentProperty(true), AutoFormatDisable,
		Description("Gets or sets whether end-users can sort data by the column's values.")
		]
		public virtual DefaultBoolean AllowSort {
			get { return GetEnumProperty("AllowSort", DefaultBoolean.Default); }
			set {
				if(value != AllowSort) {
					SetEnumProperty("AllowSort", DefaultBoolean.Default, value);
					OnColumnChanged();
				}
			}
		}
		[
		DefaultValue(ColumnFilterMode.Value),
		Description("Gets or sets how column values are filtered."),
		NotifyParentProperty(true)
		]
		public ColumnFilterMode FilterMode {
			get { return GetEnumProperty("FilterMode", ColumnFilterMode.Value); }
			set {
				if(FilterMode == value) return;
				SetEnumProperty("FilterMode", ColumnFilterMode.Value, value);
				OnColumnChanged();
			}
		}
		[DefaultValue(TreeListColumnSortMode.Default), NotifyParentProperty(true), Description("Gets or sets how the column's data is sorted when sorting is applied to it.")]
		public TreeListColumnSortMode SortMode {
			get { return GetEnumProperty("SortMode", TreeListColumnSortMode.Default); }
			set {
				if(SortMode == value) return;
				SetEnumProperty("SortMode", TreeListColumnSortMode.Default, value);
				if(TreeList != null) TreeList.OnSortChanged();
			}
		}
		[
		Category("Behavior"), DefaultValue(DefaultBoolean.Default), NotifyParentProperty(true), AutoFormatDisable,
		Description("Specifies if the column's cell texts can be automatically truncated if they don't fit into the cell width.")
		]
		public virtual DefaultBoolean AllowEllipsisInText {
			get { return GetEnumProperty("AllowEllipsisInText", DefaultBoolean.Default); }
			set {
				if(value == AllowEllipsisInText) return;
				SetEnumProperty("AllowEllipsisInText", DefaultBoolean.Default, value);
				OnColumnChanged();
			}
		}
		[
		Category("Data"), DefaultValue(UnboundColumnType.Bound), NotifyParentProperty(true),
		Description("Gets or sets the data type and binding mode of the column.")
		]
		public UnboundColumnType UnboundType {
			get { return GetEnumProperty("UnboundType", UnboundColumnType.Bound); }
			set {
				if(UnboundType == value) return;
				SetEnumProperty("UnboundType", UnboundColumnType.Bound, value);
				OnColumnChanged();
			}
		}
#if !SL && !DXPORTABLE
		[
		Editor("DevExpress.Web.Design.GridViewUnboundExpressionEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(System.Drawing.Design.UITypeEditor))]
#endif
		[
		Category("Data"), DefaultValue(""), NotifyParentProperty(true), Localizable(false),
		Description("Gets or sets an expression used to evaluate values for the current unbound column.")
		]
		public virtual string UnboundExpression {
			get { return GetStringProperty("UnboundExpression", string.Empty); }
			set {
				if(value == null)
					value = string.Empty;
				if(UnboundExpression == value) return;
				SetStringProperty("UnboundExpression", string.Empty, value);
				OnColumnChanged();
			}
		}
		[DefaultValue(true), NotifyParentProperty(true), Description("Specifies whether an editor is displayed for a read-only cell in batch edit mode.")]
		public bool ShowEditorInBatchEditMode {
			get { return GetBoolProperty("ShowEditorInBatchEditMode", true); }
			set {
				if(ShowEditorInBatchEditMode == value) return;
				SetBoolProperty("ShowEditorInBatchEditMode", true, value);
				OnColumnChanged();
			}
		}
		[NotifyParentProperty(true), DefaultValue(DefaultBoolean.Default), Description("Gets or sets whether filter row buttons are displayed within the auto filter row.")]
		public DefaultBoolean ShowFilterRowMenu {
			get { return GetDefaultBooleanProperty("ShowFilterRowMenu", DefaultBoolean.Default); }
			set {
				if(ShowFilterRowMenu == value) return;
				SetDefaultBooleanProperty("ShowFilterRowMenu", DefaultBoolean.Default, value);
				OnColumnChanged();
			}
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Styles"),
		Description("Gets the style settings used to paint the column's edit cells within the Edit Form."),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable, NotifyParentProperty(true)
		]
		public TreeListCellStyle EditCellStyle {
			get { return editCellStyle; }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Styles"),
		Description("Gets the style settings used to paint the caption of the edit cell that corresponds to the current column."),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable, NotifyParentProperty(true)
		]
		public TreeListCellStyle EditFormCaptionStyle {
			get { return editFormCaptionStyle; }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Styles"),
		Description("Gets the style settings used to paint a cell within the Filter Row that corresponds to the current data column."),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable, NotifyParentProperty(true)
		]
		public TreeListFilterCellStyle FilterCellStyle {
			get { return filterCellStyle; }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Styles"),
		Description("Gets the style settings defining the appearance of the column's data cells when they are modified in batch edit mode."),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable, NotifyParentProperty(true)
		]
		public TreeListFilterCellStyle BatchEditModifiedCellStyle {
			get { return batchEditModifiedCellStyle; }
		}
		[
		NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable, Browsable(false),
 TemplateContainer(typeof(TreeListDataCellTemplateContainer)), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public ITemplate DataCellTemplate {
			get { return dataCellTemplate; }
			set {
				if(value != DataCellTemplate) {
					dataCellTemplate = value;
					TemplatesChanged();
				}
			}
		}
		[
		NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable, Browsable(false),
 TemplateContainer(typeof(TreeListEditCellTemplateContainer), BindingDirection.TwoWay), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public ITemplate EditCellTemplate {
			get { return editCellTemplate; }
			set {
				if(value != EditCellTemplate) {
					editCellTemplate = value;
					TemplatesChanged();
				}
			}
		}
		[
		NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Browsable(false),
 TemplateContainer(typeof(TreeListEditCellTemplateContainer), BindingDirection.TwoWay)
		]
		public ITemplate FilterCellTemplate {
			get { return filterCellTemplate; }
			set {
				if(value != FilterCellTemplate) {
					filterCellTemplate = value;
					TemplatesChanged();
				}
			}
		}
		[
		Description("Gets or sets the formatting applied to column values."), NotifyParentProperty(true), Localizable(false), DefaultValue(""),
		AutoFormatDisable
		]
		public virtual string DisplayFormat {
			get { return PropertiesEdit.DisplayFormatString; }
			set {
				if(value != DisplayFormat) {
					PropertiesEdit.DisplayFormatString = value;
					OnColumnChanged();
				}
			}
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public EditPropertiesBase PropertiesEdit {
			get {
				if(this.propertiesEdit == null) this.propertiesEdit = CreateEditProperties();
				return this.propertiesEdit;
			}
		}
		[NotifyParentProperty(true), Description("Gets or sets whether filtering can be applied to the tree list data column."), DefaultValue(DefaultBoolean.Default)]
		public DefaultBoolean AllowAutoFilter {
			get { return GetDefaultBooleanProperty("AllowAutoFilter", DefaultBoolean.Default); }
			set {
				if(value == AllowAutoFilter) return;
				SetDefaultBooleanProperty("AllowAutoFilter", DefaultBoolean.Default, value);
				OnColumnChanged();
			}
		}
		[NotifyParentProperty(true), Description("Specifies whether filtering using the header filter is allowed."), DefaultValue(DefaultBoolean.Default)]
		public DefaultBoolean AllowHeaderFilter {
			get { return GetDefaultBooleanProperty("AllowHeaderFilter", DefaultBoolean.Default); }
			set {
				if(value == AllowHeaderFilter) return;
				SetDefaultBooleanProperty("AllowHeaderFilter", DefaultBoolean.Default, value);
				OnColumnChanged();
			}
		}
		[NotifyParentProperty(true), Description("Specifies the type of comparison operator used by filter row to create filter conditions for the current column."), DefaultValue(DefaultBoolean.Default)]
		public AutoFilterCondition AutoFilterCondition {
			get { return GetEnumProperty("AutoFilterCondition", AutoFilterCondition.Default); }
			set {
				if(value == AutoFilterCondition) return;
				SetEnumProperty("AutoFilterCondition", AutoFilterCondition.Default, value);
				OnColumnChanged();
			}
		}
		protected internal AutoFilterCondition GetAutoFilterCondition() {
			if(TreeList != null && AutoFilterCondition == AutoFilterCondition.Default) return TreeList.Settings.AutoFilterCondition;
			return AutoFilterCondition;
		}
		[NotifyParentProperty(true), Description("Gets or sets whether the filter expression entered by an end-user within the auto-filter row cell is automatically applied."), DefaultValue(DefaultBoolean.Default)]
		public DefaultBoolean AllowAutoFilterTextInputTimer {
			get { return GetDefaultBooleanProperty("AllowAutoFilterTextInputTimer", DefaultBoolean.Default); }
			set {
				if(value == AllowAutoFilterTextInputTimer) return;
				SetDefaultBooleanProperty("AllowAutoFilterTextInputTimer", DefaultBoolean.Default, value);
				OnColumnChanged();
			}
		}
		[NotifyParentProperty(true), Description("Gets or sets whether end-users can filter data by the column's display text using the search panel."), DefaultValue(DefaultBoolean.Default)]
		public DefaultBoolean AllowFilterBySearchPanel {
			get { return GetEnumProperty("AllowFilterBySearchPanel", DefaultBoolean.Default); }
			set {
				if(AllowFilterBySearchPanel == value) return;
				SetEnumProperty("AllowFilterBySearchPanel", DefaultBoolean.Default, value);
				OnColumnChanged();
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), Localizable(false)]
		public string FilterExpression {
			get { return ColumnAdapter.FilterExpression; }
		}
		[Description("Gets whether an end-user can create filter conditions within this column within the Filter Control. This member supports the internal infrastructure and cannot be used directly from your code.")]
		public DefaultBoolean ShowInFilterControl {
			get { return GetDefaultBooleanProperty("ShowInFilterControl", DefaultBoolean.Default); }
			set {
				if(value == ShowInFilterControl) return;
				SetDefaultBooleanProperty("ShowInFilterControl", DefaultBoolean.Default, value);
				OnColumnCollectionChanged();
			}
		}
		protected internal bool ShowInFilterControlInternal {
			get {
				if(ShowInFilterControl == DefaultBoolean.Default)
					return Visible && !string.IsNullOrEmpty(FieldName);
				return ShowInFilterControl == DefaultBoolean.True;
			}
		}
		public void Unsort() {
			SetSortIndex(-1);
			SetSortOrder(ColumnSortOrder.None);
			OnColumnChanged();
		}
		public void AutoFilterBy(string value) {
			if(TreeList != null) TreeList.AutoFilterByColumn(this, value);
		}
		internal bool IsSorted() {
			return SortIndex > -1 && SortOrder != ColumnSortOrder.None;
		}
		protected internal bool HasFilterButton() {
			return ColumnAdapter.HasHeaderFilter;
		}
		protected internal bool IsFiltered {
			get { return !string.IsNullOrEmpty(FilterExpression); }
		}
		protected internal IDataColumnAdapter ColumnAdapter { get; private set; }
		protected internal void SetSortIndex(int value) {
			SetIntProperty("SortIndex", -1, value);
		}
		protected internal void SetSortOrder(ColumnSortOrder value) {
			SetEnumProperty("SortOrder", ColumnSortOrder.None, value);
		}
		protected internal virtual string GetDisplayFormatString() {
			return DisplayFormat;
		}
		protected virtual EditPropertiesBase CreateEditProperties() {
			return new TextBoxProperties(this);
		}
		protected void ResetEditProperties() {
			this.propertiesEdit = null;
		}
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				PropertiesEdit, EditCellStyle, EditFormCaptionStyle, FilterCellStyle, EditFormSettings, SettingsHeaderFilter, BatchEditModifiedCellStyle);
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			TreeListDataColumn src = source as TreeListDataColumn;
			if(src == null) return;
			this.FieldName = src.FieldName;
			SetSortIndex(src.SortIndex);
			SetSortOrder(src.SortOrder);
			AllowEllipsisInText = src.AllowEllipsisInText;
			AllowSort = src.AllowSort;
			SortMode = src.SortMode;
			FilterMode = src.FilterMode;
			ShowFilterRowMenu = src.ShowFilterRowMenu;
			ShowInFilterControl = src.ShowInFilterControl;
			ShowEditorInBatchEditMode = src.ShowEditorInBatchEditMode;
			AllowAutoFilter = src.AllowAutoFilter;
			AutoFilterCondition = src.AutoFilterCondition;
			AllowAutoFilterTextInputTimer = src.AllowAutoFilterTextInputTimer;
			AllowFilterBySearchPanel = src.AllowFilterBySearchPanel;
			AllowHeaderFilter = src.AllowHeaderFilter;
			DataCellTemplate = src.DataCellTemplate;
			ReadOnly = src.ReadOnly;
			ExportWidth = src.ExportWidth;
			UnboundType = src.UnboundType;
			UnboundExpression = src.UnboundExpression;
			PropertiesEdit.Assign(src.PropertiesEdit);
			EditCellStyle.Assign(src.EditCellStyle);
			FilterCellStyle.Assign(src.FilterCellStyle);
			EditFormCaptionStyle.Assign(src.EditFormCaptionStyle);
			EditFormSettings.Assign(src.EditFormSettings);
			SettingsHeaderFilter.Assign(src.SettingsHeaderFilter);
			EditCellTemplate = src.EditCellTemplate;
			FilterCellTemplate = src.FilterCellTemplate;
			BatchEditModifiedCellStyle.Assign(src.BatchEditModifiedCellStyle);
		}
		protected internal override string GetCaption() {
			if(!string.IsNullOrEmpty(Caption))
				return Caption;
			if(!string.IsNullOrEmpty(FieldName))
				return CommonUtils.SplitPascalCaseString(FieldName);
			if(!string.IsNullOrEmpty(Name))
				return Name;
			return base.GetCaption();
		}
		#region IDataSourceViewSchemaAccessor (hide)
		object IDataSourceViewSchemaAccessor.DataSourceViewSchema {
			get {
				IDataSourceViewSchemaAccessor treeList = TreeList;
				return (treeList != null) ? treeList.DataSourceViewSchema : null;
			}
			set { }
		}
		#endregion
		protected internal Type GetColumnType() {
			if(TreeList == null)
				return typeof(object);
			if(FilterMode == ColumnFilterMode.DisplayText)
				return typeof(string);
			Type type = TreeList.TreeDataHelper.GetFieldType(FieldName);
			if(PropertiesEdit is DateEditProperties && type == typeof(object))
				return typeof(DateTime);
			return type;
		}
		#region IWebGridDataColumnBase Members
		string IWebGridDataColumnBase.FieldName {
			get { return FieldName; }
			set { FieldName = value; }
		}
		DevExpress.Data.UnboundColumnType IWebGridDataColumnBase.UnboundType {
			get { return UnboundType; }
			set { UnboundType = value; }
		}
		string IWebGridDataColumnBase.UnboundExpression {
			get { return UnboundExpression; }
			set { UnboundExpression = value; }
		}
		int IWebGridDataColumnBase.SortIndex {
			get { return SortIndex; }
			set { SortIndex = value; }
		}
		DevExpress.Data.ColumnSortOrder IWebGridDataColumnBase.SortOrder {
			get { return SortOrder; }
			set { SortOrder = value; }
		}
		bool IWebGridDataColumnBase.ReadOnly {
			get { return ReadOnly; }
			set { ReadOnly = value; }
		}
		EditPropertiesBase IWebGridDataColumnBase.PropertiesEdit {
			get { return PropertiesEdit; }
			set { }
		}
		IDataColumnAdapter IWebGridDataColumnBase.BaseAdapter {
			get { return ColumnAdapter; }
		}
		#endregion
		#region IWebGridColumn Members
		string IWebGridColumn.Name {
			get { return Name; }
			set { Name = value; }
		}
		string IWebGridColumn.Caption {
			get { return Caption; }
			set { Caption = value; }
		}
		int IWebGridColumn.VisibleIndex {
			get { return VisibleIndex; }
			set { VisibleIndex = value; }
		}
		bool IWebGridColumn.Visible {
			get { return Visible; }
			set { Visible = value; }
		}
		GridExportAppearanceBase DevExpress.Web.Internal.IWebGridColumn.ExportCellStyle {
			get { return null; }
		}
		#endregion
		Data.Filtering.Helpers.FilterColumnClauseClass IFilterColumn.ClauseClass {
			get { return ((IFilterColumn)ColumnAdapter).ClauseClass; }
		}
		int IFilterColumn.Index {
			get { return ((IFilterColumn)ColumnAdapter).Index; }
		}
		EditPropertiesBase IFilterColumn.PropertiesEdit {
			get { return ((IFilterColumn)ColumnAdapter).PropertiesEdit; }
		}
		string IFilterablePropertyInfo.DisplayName {
			get { return ((IFilterablePropertyInfo)ColumnAdapter).DisplayName; }
		}
		string IFilterablePropertyInfo.PropertyName {
			get { return ((IFilterablePropertyInfo)ColumnAdapter).PropertyName; }
		}
		Type IFilterablePropertyInfo.PropertyType {
			get { return ((IFilterablePropertyInfo)ColumnAdapter).PropertyType; }
		}
		protected override PropertiesBase GetDesignTimeItemEditProperties() {
			return PropertiesEdit;
		}
		protected void OnColumnCollectionChanged() {
			IWebColumnsOwner owner = TreeList;
			if(owner != null)
				owner.OnColumnCollectionChanged();
		}
	}
	}
