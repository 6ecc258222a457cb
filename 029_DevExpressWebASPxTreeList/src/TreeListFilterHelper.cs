/*
 * Adapts the shared grid auto-filter logic to the tree list by routing each override to the owning
 * tree list, its render helper or its data helper. Event arguments are built as tree-list-specific
 * types and cast back to those types when the tree list's events are raised. String filter values
 * are converted to the field's type through a DataColumnInfo built from the field's property
 * descriptor. When the render helper enables preview search, a preview column is added to the
 * search panel's column list.
 */
#pragma warning disable 1591

using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Globalization;
using DevExpress.Data.Filtering;
using DevExpress.Web.Localization;
using DevExpress.Web.ASPxTreeList.Internal;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Data;

namespace DevExpress.Web.ASPxTreeList {
	public class TreeListFilterHelper: GridAutoFilterHelper {
		public const string PreviewUnboundColumnName = "_DXUnboundPreviewColumn_";
		public TreeListFilterHelper(ASPxTreeList owner)
			: base(owner) {
		}
		public new ASPxTreeList TreeList {
			get { return (ASPxTreeList)Owner; }
		}
		public new TreeListRenderHelper RenderHelper {
			get { return TreeList.RenderHelper; }
		}
		protected override bool ShowFilterRowMenu {
			get { return TreeList.Settings.ShowFilterRowMenu; }
		}
		protected override bool AllowMultiColumnAutoFilter {
			get { return RenderHelper.AllowMultiColumnAutoFilter; }
		}
		/// <summary>
		/// Re-keys the map by the base column interface so the shared multi-column builder can be
		/// reused; the source keys are already unique, so ToDictionary never meets a duplicate.
		/// </summary>
		public Dictionary<string, CriteriaOperator> CreateMultiColumnAutoFilter(Dictionary<TreeListDataColumn, string> values) {
			return base.CreateMultiColumnAutoFilter(values.ToDictionary(item => (IWebGridDataColumnBase)item.Key, item => item.Value));
		}
		protected override ASPxGridEditorCreateEventArgs CreateEditorCreateArgs(IWebGridDataColumnBase column, EditPropertiesBase prop, object value) {
			// A column that is not a TreeListDataColumn reaches the event arguments as null
			// instead of throwing.
			return new ASPxTreeListEditorCreateEventArgs(column as TreeListDataColumn, prop, value);
		}
		protected override ASPxGridEditorEventArgs CreateEditorEventArgs(IWebGridDataColumnBase column, ASPxEditBase editor, object value) {
			return new ASPxTreeListEditorEventArgs(column as TreeListDataColumn, editor, null, value);
		}
		protected override GridAutoFilterEventArgs CreateCriteriaArgs(IWebGridDataColumnBase column, CriteriaOperator criteria, string value, GridViewAutoFilterEventKind kind) {
			// Unlike the editor factories above, this direct cast throws InvalidCastException for
			// any other column type.
			return new ASPxTreeListAutoFilterEventArgs((TreeListDataColumn)column, criteria, kind, value);
		}
		protected override GridOnClickRowFilterEventArgs CreateOnClickRowFilterArgs(GridViewAutoFilterEventKind editKind) {
			return new ASPxTreeListOnClickRowFilterEventArgs(editKind);
		}
		protected override CreateEditControlArgs CreateCreateEditControlArgs(object value, Type dataType, EditorInplaceMode mode) {
			return new CreateEditControlArgs(value, dataType, TreeList.ImagesEditors, TreeList.StylesEditors, TreeList, mode, RenderHelper.InplaceAllowEditorSizeRecalc);
		}
		protected override void RaiseAutoFilterEditorCreate(ASPxGridEditorCreateEventArgs args) {
			TreeList.RaiseAutoFilterEditorCreate((ASPxTreeListEditorCreateEventArgs)args);
		}
		protected override void RaiseAutoFilterEditorInitialize(ASPxGridEditorEventArgs args) {
			TreeList.RaiseAutoFilterEditorInitialize((ASPxTreeListEditorEventArgs)args);
		}
		protected override void RaiseProcessColumnAutoFilter(GridAutoFilterEventArgs e) {
			TreeList.RaiseProcessColumnAutoFilter((ASPxTreeListAutoFilterEventArgs)e);
		}
		protected override void RaiseProcessOnClickRowFilter(GridOnClickRowFilterEventArgs args) {
			TreeList.RaiseProcessOnClickRowFilter((ASPxTreeListOnClickRowFilterEventArgs)args);
		}
		protected override EditPropertiesBase CreatePropertiesByDataType(Type type) {
			return RenderHelper.CreatePropertiesByDataType(type);
		}
		protected override IWebGridDataColumnBase FindDataColumn(string fieldName) {
			return TreeList.FindDataColumn(fieldName);
		}
		protected override string GetFilterOnChangedFunction() {
			return RenderHelper.GetFilterOnChangedFunction();
		}
		protected override string GetFilterOnKeyPressFunction() {
			return RenderHelper.GetFilterOnKeyPressFunction();
		}
		protected override string GetFilterOnSpecKeyPressFunction() {
			return RenderHelper.GetFilterOnSpecKeyPressFunction();
		}
		protected override string GetFilterOnUserInputFunction() {
			return RenderHelper.GetFilterOnUserInputFunction();
		}
		protected override string GetHeaderCaption(IWebGridDataColumnBase column) {
			// The header caption is whatever the column's ToString returns.
			return column.ToString();
		}
		/// <summary>
		/// A null value stays null. A string destined for a float field is first normalized with
		/// the invariant culture. An unknown field yields null and drops the value. A failed
		/// conversion returns the value unchanged, which may be the normalized string.
		/// </summary>
		protected internal override object ConvertValue(string fieldName, object value) {
			if(value == null)
				return value;
			if (value is string && DataUtils.IsFloatType(TreeList.TreeDataHelper.GetFieldType(fieldName))) {
				value = DataUtils.FixFloatingPoint(value.ToString(), CultureInfo.InvariantCulture);
			}
			DataColumnInfo column = CreateDataColumnInfo(fieldName);
			if(column == null)
				return null;
			try {
				return column.ConvertValue(value);
			} catch {
				return value;
			}
		}
		/// <summary>
		/// Unlike ConvertValue, this conversion has no fallback, so exceptions from the column
		/// propagate to the caller.
		/// </summary>
		protected virtual object ConvertColumnValue(DataColumnInfo column, object value) {
			return column.ConvertValue(value);
		}
		/// <summary>
		/// Returns null when the data helper finds no property descriptor for the field, which is
		/// how ConvertValue detects unknown fields.
		/// </summary>
		protected internal DataColumnInfo CreateDataColumnInfo(String fieldName) {
			System.ComponentModel.PropertyDescriptor result = this.TreeList.TreeDataHelper.FindPropertyDescriptor(fieldName);
			return result != null ? new DataColumnInfo(result, true) : null;
		}
		protected override ICollection CreateSearchPanelColumnInfoList() {
			// OfType keeps only wrapper entries from the base list, so any other item type is
			// silently left out.
			List<SearchPanelColumnInfoWrapperBase> result = base.CreateSearchPanelColumnInfoList().OfType<SearchPanelColumnInfoWrapperBase>().ToList();
			if(RenderHelper.IsPreviewSearchEnabled) {
				result.Add(new SearchPanelPreviewColumnInfoWrapper(TreeList));
			}
			return result;
		}
	}
}
