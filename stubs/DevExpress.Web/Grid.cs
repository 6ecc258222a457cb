// Stand-in for the web-controls library's grid base: columns and their collection, the column contracts that filters read,
// grid settings (popups, pager, loading panel, search panel, texts, data security), the auto-filter helper, batch editing
// with its data-change arguments, and the client style info of batch editing.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.Web.Data.Filtering.Helpers;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Data.Filtering.Helpers {
    // named where its one caller (029's TreeListDataColumn, inside DevExpress.Web) finds "Data.Filtering.Helpers"
    public enum FilterColumnClauseClass { Generic, String, DateTime, Lookup, Blob }
}

namespace DevExpress.Data {
    /// <summary>A data field described by its property descriptor; converts values to the field's type.</summary>
    public class DataColumnInfo {
        public DataColumnInfo(PropertyDescriptor descriptor, bool visible) { PropertyDescriptor = descriptor; Visible = visible; }
        public PropertyDescriptor PropertyDescriptor { get; private set; }
        public bool Visible { get; private set; }
        public string Name { get { return PropertyDescriptor.Name; } }
        public Type Type { get { return PropertyDescriptor.PropertyType; } }
        public object ConvertValue(object value) {
            if(value == null || value is DBNull) return null;
            Type type = Nullable.GetUnderlyingType(Type) ?? Type;
            if(type.IsInstanceOfType(value)) return value;
            if(type.IsEnum) return value is string ? Enum.Parse(type, (string)value) : Enum.ToObject(type, value);
            if(type == typeof(Guid)) return new Guid(value.ToString());
            return Convert.ChangeType(value, type, CultureInfo.InvariantCulture);
        }
    }
}

namespace DevExpress.Data.Browsing {
    /// <summary>Lists the properties of a data source's items.</summary>
    public static class DataSourceHelper {
        public static PropertyDescriptorCollection GetItemProperties(object dataSource) {
            ITypedList typed = dataSource as ITypedList;
            if(typed != null) return typed.GetItemProperties(null);
            IEnumerable list = dataSource as IEnumerable;
            if(list != null) foreach(object item in list) return TypeDescriptor.GetProperties(item);
            return new PropertyDescriptorCollection(new PropertyDescriptor[0]);
        }
    }
}

namespace DevExpress.Web.Data {
    /// <summary>The values of a record that is being inserted.</summary>
    public class ASPxDataInsertValues {
        public ASPxDataInsertValues(object recordKey) { RecordKey = recordKey; NewValues = new OrderedDictionary(); }
        public object RecordKey { get; private set; }
        public OrderedDictionary NewValues { get; private set; }
    }
    public class ASPxDataUpdateValues {
        public ASPxDataUpdateValues(object recordKey) { RecordKey = recordKey; OldValues = new OrderedDictionary(); NewValues = new OrderedDictionary(); Keys = new OrderedDictionary(); }
        public object RecordKey { get; private set; }
        public OrderedDictionary OldValues { get; private set; }
        public OrderedDictionary NewValues { get; private set; }
        public OrderedDictionary Keys { get; private set; }
    }
    public class ASPxDataDeleteValues {
        public ASPxDataDeleteValues(object recordKey) { RecordKey = recordKey; Values = new OrderedDictionary(); Keys = new OrderedDictionary(); }
        public object RecordKey { get; private set; }
        public OrderedDictionary Values { get; private set; }
        public OrderedDictionary Keys { get; private set; }
    }
    public class ASPxDataInsertingEventArgs : CancelEventArgs {
        public ASPxDataInsertingEventArgs(ASPxDataInsertValues values) { NewValues = values.NewValues; }
        public OrderedDictionary NewValues { get; private set; }
    }
    public class ASPxDataUpdatingEventArgs : CancelEventArgs {
        public ASPxDataUpdatingEventArgs(ASPxDataUpdateValues values) { OldValues = values.OldValues; NewValues = values.NewValues; Keys = values.Keys; }
        public OrderedDictionary OldValues { get; private set; }
        public OrderedDictionary NewValues { get; private set; }
        public OrderedDictionary Keys { get; private set; }
    }
    public class ASPxDataInitNewRowEventArgs : EventArgs {
        public ASPxDataInitNewRowEventArgs() { NewValues = new OrderedDictionary(); }
        public OrderedDictionary NewValues { get; private set; }
    }
    /// <summary>All changes of one batch edit: handled by the page or applied record by record.</summary>
    public class ASPxDataBatchUpdateEventArgs : EventArgs {
        public ASPxDataBatchUpdateEventArgs() {
            InsertValues = new List<ASPxDataInsertValues>(); UpdateValues = new List<ASPxDataUpdateValues>(); DeleteValues = new List<ASPxDataDeleteValues>();
        }
        public List<ASPxDataInsertValues> InsertValues { get; private set; }
        public List<ASPxDataUpdateValues> UpdateValues { get; private set; }
        public List<ASPxDataDeleteValues> DeleteValues { get; private set; }
        public bool Handled { get; set; }
    }
}

namespace DevExpress.Web.FilterControl {
    /// <summary>A column offered by the filter control.</summary>
    public interface IFilterColumn : IFilterablePropertyInfo {
        FilterColumnClauseClass ClauseClass { get; }
        int Index { get; }
        EditPropertiesBase PropertiesEdit { get; }
    }
    public interface IFilterablePropertyInfo {
        string DisplayName { get; }
        string PropertyName { get; }
        Type PropertyType { get; }
    }
}

namespace DevExpress.Web.Internal.XtraSerializers {
    /// <summary>Marks a collection whose items the layout serializer writes one by one.</summary>
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Class)]
    public sealed class XtraSerializableCollectionAttribute : Attribute { }
}

namespace DevExpress.Web.Localization {
    /// <summary>Texts of the grid family, by id.</summary>
    public enum ASPxGridViewStringId { CommandApplyFilter, CommandClearFilter, HeaderFilterOkButton, HeaderFilterCancelButton, SearchPanelEditorNullText, FilterRowMenuNoFilter,
        AutoFilterBeginsWith, AutoFilterContains, AutoFilterDoesNotContain, AutoFilterEndsWith, AutoFilterEquals, AutoFilterNotEqual, AutoFilterGreater, AutoFilterGreaterOrEqual, AutoFilterLess, AutoFilterLessOrEqual, AutoFilterLike, AutoFilterLikeToolTip, AlternateTextSelectAllCheckbox, AlternateTextSelectAllCheckboxPage }
    public static class ASPxGridViewLocalizer {
        /// <summary>
        /// This stub has texts for only six ids, and GetString gives the id's own name for any
        /// other id (AutoFilterBeginsWith comes back as "AutoFilterBeginsWith"). The library's
        /// localizer has a default text for every id.
        /// </summary>
        static readonly Dictionary<ASPxGridViewStringId, string> texts = new Dictionary<ASPxGridViewStringId, string> {
            { ASPxGridViewStringId.CommandApplyFilter, "Apply" }, { ASPxGridViewStringId.CommandClearFilter, "Clear" },
            { ASPxGridViewStringId.HeaderFilterOkButton, "OK" }, { ASPxGridViewStringId.HeaderFilterCancelButton, "Cancel" },
            { ASPxGridViewStringId.SearchPanelEditorNullText, "Enter text to search..." }, { ASPxGridViewStringId.FilterRowMenuNoFilter, "[None]" }
        };
        public static string GetString(ASPxGridViewStringId id) { string text; return texts.TryGetValue(id, out text) ? text : id.ToString(); }
        /// <summary>A text by the name of its id (the name itself when no id has it).</summary>
        public static string GetString(string id) { ASPxGridViewStringId value; return Enum.TryParse(id, out value) ? GetString(value) : id; }
    }
}

namespace DevExpress.Web.Internal {
    using DevExpress.Web.Data;
    using DevExpress.Web.FilterControl;
    using DevExpress.Web.Localization;

    public static partial class DataUtils {
        public static string[] MergeStringArrays(string[] first, string[] second) {
            List<string> result = new List<string>(first ?? new string[0]);
            foreach(string s in second ?? new string[0]) if(!result.Contains(s)) result.Add(s);
            return result.ToArray();
        }
        public static bool IsFloatType(Type type) {
            type = type == null ? null : Nullable.GetUnderlyingType(type) ?? type;
            return type == typeof(float) || type == typeof(double) || type == typeof(decimal);
        }
        /// <summary>A number typed with either separator, written with the given culture's decimal separator.</summary>
        public static string FixFloatingPoint(string value, CultureInfo culture) {
            if(string.IsNullOrEmpty(value)) return value;
            string separator = culture.NumberFormat.NumberDecimalSeparator;
            return value.Replace(",", separator).Replace(".", separator);
        }
    }

    /// <summary>An owner of columns told when its column collection changes.</summary>
    public interface IWebColumnsOwner {
        void OnColumnCollectionChanged();
    }

    /// <summary>The data side of a column: its filter and whether it shows a header filter.</summary>
    public partial interface IDataColumnAdapter {
        string FilterExpression { get; }
        bool HasHeaderFilter { get; }
    }

    public interface IWebGridColumn {
        string Name { get; set; }
        string Caption { get; set; }
        int VisibleIndex { get; set; }
        bool Visible { get; set; }
        GridExportAppearanceBase ExportCellStyle { get; }
    }

    public interface IWebGridDataColumnBase : IWebGridColumn {
        string FieldName { get; set; }
        UnboundColumnType UnboundType { get; set; }
        string UnboundExpression { get; set; }
        int SortIndex { get; set; }
        ColumnSortOrder SortOrder { get; set; }
        bool ReadOnly { get; set; }
        EditPropertiesBase PropertiesEdit { get; set; }
        IDataColumnAdapter BaseAdapter { get; }
    }

    /// <summary>The security settings that decide which data changes a grid accepts from the client.</summary>
    public interface IGridDataSecuritySettings {
        bool AllowInsert { get; }
        bool AllowEdit { get; }
        bool AllowDelete { get; }
        DefaultBoolean AllowReadUnexposedColumnsFromClientApi { get; }
        DefaultBoolean AllowReadUnlistedFieldsFromClientApi { get; }
    }

    /// <summary>The grid columns' collection: items are columns, the owner is told of changes.</summary>
    public class WebColumnCollectionBase : Collection<WebColumnBase> {
        public WebColumnCollectionBase(IWebControlObject owner) : base(owner) { }
        protected override Type GetKnownType() { return typeof(WebColumnBase); }
        public WebColumnBase this[string name] { get { return this.FirstOrDefault(c => c.Name == name); } }
        public override void Insert(int index, CollectionItem item) {
            if(!GetKnownType().IsInstanceOfType(item)) throw new ArgumentException("The collection takes items of type " + GetKnownType().Name + ".");
            base.Insert(index, item);
        }
    }

    /// <summary>A column of a search panel's search (the field it searches).</summary>
    public abstract class SearchPanelColumnInfoWrapperBase {
        public abstract string FieldName { get; }
        public abstract Type ColumnType { get; }
        public override string ToString() { return FieldName; }
    }
    public class SearchPanelColumnInfoWrapper : SearchPanelColumnInfoWrapperBase {
        readonly IWebGridDataColumnBase column;
        readonly Type type;
        public SearchPanelColumnInfoWrapper(IWebGridDataColumnBase column, Type type) { this.column = column; this.type = type; }
        public IWebGridDataColumnBase Column { get { return column; } }
        public override string FieldName { get { return column.FieldName; } }
        public override Type ColumnType { get { return type; } }
    }

    /// <summary>The filter row of a grid: makes its editors, turns typed values into criteria and raises the grid's events.</summary>
    public abstract class GridAutoFilterHelper {
        protected GridAutoFilterHelper(ASPxWebControl owner) { Owner = owner; }
        public ASPxWebControl Owner { get; private set; }

        protected abstract bool ShowFilterRowMenu { get; }
        protected abstract bool AllowMultiColumnAutoFilter { get; }
        protected abstract ASPxGridEditorCreateEventArgs CreateEditorCreateArgs(IWebGridDataColumnBase column, EditPropertiesBase prop, object value);
        protected abstract ASPxGridEditorEventArgs CreateEditorEventArgs(IWebGridDataColumnBase column, ASPxEditBase editor, object value);
        protected abstract GridAutoFilterEventArgs CreateCriteriaArgs(IWebGridDataColumnBase column, CriteriaOperator criteria, string value, GridViewAutoFilterEventKind kind);
        protected abstract GridOnClickRowFilterEventArgs CreateOnClickRowFilterArgs(GridViewAutoFilterEventKind editKind);
        protected abstract CreateEditControlArgs CreateCreateEditControlArgs(object value, Type dataType, EditorInplaceMode mode);
        protected abstract void RaiseAutoFilterEditorCreate(ASPxGridEditorCreateEventArgs args);
        protected abstract void RaiseAutoFilterEditorInitialize(ASPxGridEditorEventArgs args);
        protected abstract void RaiseProcessColumnAutoFilter(GridAutoFilterEventArgs e);
        protected abstract void RaiseProcessOnClickRowFilter(GridOnClickRowFilterEventArgs args);
        protected abstract EditPropertiesBase CreatePropertiesByDataType(Type type);
        protected abstract IWebGridDataColumnBase FindDataColumn(string fieldName);
        protected abstract string GetFilterOnChangedFunction();
        protected abstract string GetFilterOnKeyPressFunction();
        protected abstract string GetFilterOnSpecKeyPressFunction();
        protected abstract string GetFilterOnUserInputFunction();
        protected abstract string GetHeaderCaption(IWebGridDataColumnBase column);
        protected internal virtual object ConvertValue(string fieldName, object value) { return value; }
        protected virtual IEnumerable<IWebGridDataColumnBase> GetSearchColumns() { return Enumerable.Empty<IWebGridDataColumnBase>(); }

        /// <summary>The criteria of each column's typed value (one column when multi-column filtering is off), as the grid's event leaves them.</summary>
        public Dictionary<string, CriteriaOperator> CreateMultiColumnAutoFilter(Dictionary<IWebGridDataColumnBase, string> values) {
            Dictionary<string, CriteriaOperator> result = new Dictionary<string, CriteriaOperator>();
            foreach(KeyValuePair<IWebGridDataColumnBase, string> pair in values) {
                CriteriaOperator criteria = CreateColumnAutoFilter(pair.Key, pair.Value);
                result[pair.Key.FieldName] = criteria;
                if(!AllowMultiColumnAutoFilter) break;
            }
            return result;
        }

        /// <summary>The criteria for one column's typed value (null for an empty value), after the grid's ProcessColumnAutoFilter event.</summary>
        public CriteriaOperator CreateColumnAutoFilter(IWebGridDataColumnBase column, string value) {
            CriteriaOperator criteria = null;
            if(!string.IsNullOrEmpty(value)) {
                object converted = ConvertValue(column.FieldName, value);
                // This stub always builds an Equal comparison with the converted value. The
                // library's filter row picks the operator from the column's auto-filter condition
                // instead, such as begins-with for text columns by default.
                criteria = new BinaryOperator(column.FieldName, converted, BinaryOperatorType.Equal);
            }
            GridAutoFilterEventArgs args = CreateCriteriaArgs(column, criteria, value, GridViewAutoFilterEventKind.CreateCriteria);
            RaiseProcessColumnAutoFilter(args);
            return args.Criteria;
        }

        /// <summary>The filter-row editor of a column, made through the grid's AutoFilterEditorCreate and -Initialize events.</summary>
        public ASPxEditBase CreateAutoFilterEditor(IWebGridDataColumnBase column, object value, Type dataType) {
            EditPropertiesBase properties = column.PropertiesEdit ?? CreatePropertiesByDataType(dataType);
            ASPxGridEditorCreateEventArgs createArgs = CreateEditorCreateArgs(column, properties, value);
            RaiseAutoFilterEditorCreate(createArgs);
            ASPxEditBase editor = createArgs.EditorProperties.CreateEdit(CreateCreateEditControlArgs(createArgs.Value, dataType, EditorInplaceMode.Inplace));
            editor.ID = "DXFREditorcol" + column.FieldName;
            editor.Attributes["onchange"] = GetFilterOnChangedFunction();
            editor.Attributes["onkeypress"] = GetFilterOnKeyPressFunction();
            editor.Attributes["onkeydown"] = GetFilterOnSpecKeyPressFunction();
            editor.Attributes["oninput"] = GetFilterOnUserInputFunction();
            editor.ToolTip = GetHeaderCaption(column);
            RaiseAutoFilterEditorInitialize(CreateEditorEventArgs(column, editor, createArgs.Value));
            return editor;
        }

        /// <summary>Raises the grid's event for a click on the filter row's menu; false when the menu is not shown.</summary>
        public bool ProcessOnClickRowFilter(GridViewAutoFilterEventKind kind) {
            if(!ShowFilterRowMenu) return false;
            RaiseProcessOnClickRowFilter(CreateOnClickRowFilterArgs(kind));
            return true;
        }

        protected virtual ICollection CreateSearchPanelColumnInfoList() {
            List<SearchPanelColumnInfoWrapperBase> list = new List<SearchPanelColumnInfoWrapperBase>();
            foreach(IWebGridDataColumnBase column in GetSearchColumns())
                list.Add(new SearchPanelColumnInfoWrapper(column, typeof(string)));
            return list;
        }
        public ICollection GetSearchPanelColumnInfoList() { return CreateSearchPanelColumnInfoList(); }
    }

    /// <summary>What a batch-editing control gives its helper.</summary>
    public interface IBatchEditHelperOwner {
        ASPxWebControl Control { get; }
        IGridDataSecuritySettings DataSecuritySettings { get; }
        IEnumerable<IWebGridDataColumnBase> EditColumns { get; }
    }

    /// <summary>Validation errors of one record of a batch edit.</summary>
    public class BatchEditRecordValidationErrors {
        public BatchEditRecordValidationErrors(string recordKey, string recordError, Dictionary<IWebGridDataColumnBase, string> columnErrors) {
            RecordKey = recordKey; RecordError = recordError; ColumnErrors = columnErrors;
        }
        public string RecordKey { get; private set; }
        public string RecordError { get; private set; }
        public Dictionary<IWebGridDataColumnBase, string> ColumnErrors { get; private set; }
        public bool HasErrors { get { return !string.IsNullOrEmpty(RecordError) || ColumnErrors.Count > 0; } }
    }

    /// <summary>Batch editing of a grid: reads the client's inserted, updated and deleted records, validates them, and applies
    /// them (through the owner's batch-update event, else record by record), as the data security settings allow.</summary>
    public abstract class BatchEditHelper {
        protected BatchEditHelper(IBatchEditHelperOwner owner) {
            Owner = owner;
            ClientInsertState = new Dictionary<string, Dictionary<string, string>>();
            ClientInsertedValues = new Dictionary<object, Dictionary<string, object>>();
            ClientUpdatedValues = new Dictionary<object, Dictionary<string, object>>();
            ClientDeletedKeys = new List<object>();
            InsertRecordValidationState = new Dictionary<object, bool>();
            UpdateRecordValidationState = new Dictionary<object, bool>();
            InsertedRecordKeys = new List<object>();
            ValidationErrors = new List<BatchEditRecordValidationErrors>();
            Errors = new List<string>();
        }
        public IBatchEditHelperOwner Owner { get; private set; }
        public ASPxWebControl Control { get { return Owner.Control; } }
        protected IEnumerable<IWebGridDataColumnBase> EditColumns { get { return Owner.EditColumns; } }
        protected bool AllowInsert { get { return Owner.DataSecuritySettings == null || Owner.DataSecuritySettings.AllowInsert; } }
        protected bool AllowEdit { get { return Owner.DataSecuritySettings == null || Owner.DataSecuritySettings.AllowEdit; } }
        protected bool AllowDelete { get { return Owner.DataSecuritySettings == null || Owner.DataSecuritySettings.AllowDelete; } }

        /// <summary>The inserted records as the client sent them: record key to field texts.</summary>
        protected internal Dictionary<string, Dictionary<string, string>> ClientInsertState { get; private set; }
        protected Dictionary<object, Dictionary<string, object>> ClientInsertedValues { get; private set; }
        protected Dictionary<object, Dictionary<string, object>> ClientUpdatedValues { get; private set; }
        protected List<object> ClientDeletedKeys { get; private set; }
        protected Dictionary<object, bool> InsertRecordValidationState { get; private set; }
        protected Dictionary<object, bool> UpdateRecordValidationState { get; private set; }
        protected List<object> InsertedRecordKeys { get; private set; }
        public List<BatchEditRecordValidationErrors> ValidationErrors { get; private set; }
        public List<string> Errors { get; private set; }
        protected OrderedDictionary NewRecordInitValues { get; private set; }

        /// <summary>Reads the client state: "insertedValues" and "updatedValues" (key to field/value tables) and "deletedKeys".</summary>
        public virtual void LoadClientState(Hashtable state) {
            ClientInsertState.Clear(); ClientInsertedValues.Clear(); ClientUpdatedValues.Clear(); ClientDeletedKeys.Clear();
            if(state == null) return;
            Hashtable inserted = state["insertedValues"] as Hashtable;
            if(inserted != null) foreach(DictionaryEntry record in inserted) {
                string key = record.Key.ToString();
                Dictionary<string, string> texts = new Dictionary<string, string>();
                Dictionary<string, object> values = new Dictionary<string, object>();
                foreach(DictionaryEntry cell in (Hashtable)record.Value) {
                    texts[cell.Key.ToString()] = Convert.ToString(cell.Value, CultureInfo.InvariantCulture);
                    values[cell.Key.ToString()] = ParseCell(key, cell, true);
                }
                ClientInsertState[key] = texts;
                ClientInsertedValues[ConvertClientKeyValue(key, true)] = values;
            }
            Hashtable updated = state["updatedValues"] as Hashtable;
            if(updated != null) foreach(DictionaryEntry record in updated) {
                Dictionary<string, object> values = new Dictionary<string, object>();
                foreach(DictionaryEntry cell in (Hashtable)record.Value) values[cell.Key.ToString()] = ParseCell(record.Key.ToString(), cell, false);
                ClientUpdatedValues[ConvertClientKeyValue(record.Key.ToString(), false)] = values;
            }
            IEnumerable deleted = state["deletedKeys"] as IEnumerable;
            if(deleted != null) foreach(object key in deleted) ClientDeletedKeys.Add(ConvertClientKeyValue(Convert.ToString(key, CultureInfo.InvariantCulture), false));
        }
        object ParseCell(string key, DictionaryEntry cell, bool isNew) {
            object parsed;
            object value = GetCellValue(cell.Key.ToString(), cell);
            return ParseEditorValue(key, cell.Key.ToString(), value, isNew, out parsed) ? parsed : value;
        }

        /// <summary>Validates the changes and applies the valid ones; false when a record failed validation.</summary>
        public bool PerformBatchUpdate() {
            bool valid = true;
            foreach(object key in ClientInsertedValues.Keys) valid &= InsertRecordValidationState[key is string ? key : GetRecordKeyForScript(key)] = ValidateInsertedRecordCore(key);
            foreach(object key in ClientUpdatedValues.Keys) valid &= UpdateRecordValidationState[key] = ValidateUpdatedRecordCore(key);
            ASPxDataBatchUpdateEventArgs args = new ASPxDataBatchUpdateEventArgs();
            foreach(object key in ClientInsertedValues.Keys) if(InsertRecordValidationState[key is string ? key : GetRecordKeyForScript(key)]) args.InsertValues.Add(CreateDataInsertValues(key));
            foreach(object key in ClientUpdatedValues.Keys) if(UpdateRecordValidationState[key]) args.UpdateValues.Add(CreateDataUpdateValues(key, null));
            foreach(object key in ClientDeletedKeys) if(CanDeleteRecord(key)) args.DeleteValues.Add(CreateDataDeleteValues(key));
            OnBatchUpdate(args);
            if(!args.Handled) {
                InsertRecords();
                if(AllowEdit) foreach(ASPxDataUpdateValues values in args.UpdateValues) SafeExecuteAction(UpdateRecord, values.RecordKey);
                if(AllowDelete) foreach(ASPxDataDeleteValues values in args.DeleteValues) SafeExecuteAction(k => DeleteRecord(values), values.RecordKey);
            }
            return valid;
        }

        protected virtual void OnBatchUpdate(ASPxDataBatchUpdateEventArgs args) { }
        protected virtual void InsertRecords() {
            if(!AllowInsert) return;
            foreach(object key in ClientInsertedValues.Keys)
                if(InsertRecordValidationState[key is string ? key : GetRecordKeyForScript(key)]) {
                    SafeExecuteAction(InsertRecord, key);
                    InsertedRecordKeys.Add(key);
                }
        }
        /// <summary>Runs the action for a record; an exception becomes an error of the batch instead of stopping it.</summary>
        protected void SafeExecuteAction(Action<object> action, object key) {
            try { action(key); } catch(Exception e) { Errors.Add(GetRecordKeyForScript(key) + ": " + e.Message); }
        }
        protected abstract void InsertRecord(object key);
        protected abstract void UpdateRecord(object key);
        protected abstract void DeleteRecord(ASPxDataDeleteValues deleteRowValues);
        protected abstract ASPxDataInsertValues CreateDataInsertValues(object key);
        protected abstract ASPxDataUpdateValues CreateDataUpdateValues(object key, ParameterCollection updateParams);
        protected abstract ASPxDataDeleteValues CreateDataDeleteValues(object key);
        protected virtual bool ParseEditorValue(object key, string fieldName, object value, bool isNew, out object parsedValue) { parsedValue = value; return true; }
        protected virtual bool ValidateInsertedRecordCore(object key) { return true; }
        protected virtual bool ValidateUpdatedRecordCore(object key) { return true; }
        protected abstract IEnumerable<object> GetCurrentPageRecordKeys();
        protected abstract object GetRecordValue(object key, string fieldName);
        protected virtual string GetRecordKeyForScript(object key) { return Convert.ToString(key, CultureInfo.InvariantCulture); }
        protected virtual object ConvertClientKeyValue(string value, bool isNew) { return value; }
        protected virtual object GetCellValue(string fieldName, DictionaryEntry cellPair) { return cellPair.Value; }
        protected virtual bool CanDeleteRecord(object itemKey) { return true; }
        protected void SetNewRecordInitValues(OrderedDictionary values) { NewRecordInitValues = values; }
        protected void LoadValidationErrorsCore(BatchEditRecordValidationErrors errors) { if(errors.HasErrors) ValidationErrors.Add(errors); }
        /// <summary>The keys of the records on the current page, as the client script names them.</summary>
        public IEnumerable<string> GetPageRecordKeysForScript() { return GetCurrentPageRecordKeys().Select(GetRecordKeyForScript); }
    }

    /// <summary>The batch-editing styles that the client applies to cells, as css class and inline style per style key.</summary>
    public abstract class GridClientStylesInfoBase {
        protected GridClientStylesInfoBase(ASPxWebControl owner) { Owner = owner; }
        public ASPxWebControl Owner { get; private set; }
        protected abstract WebControl CreateErrorItemControl();
        protected abstract AppearanceStyleBase GetFocusedCellStyle();
        protected abstract AppearanceStyleBase GetBatchEditCellStyle();
        protected abstract AppearanceStyleBase GetBatchEditModifiedCellStyle();
        protected abstract AppearanceStyleBase GetBatchEditMergedModifiedCellStyle();
        protected abstract AppearanceStyleBase GetBatchEditDeletedItemStyle();
        protected abstract void AppendOwnerControlCssClassName(WebControl control);
        protected virtual Dictionary<int, AppearanceStyleBase> GetColumnBatchEditModifiedCellStyles() { return new Dictionary<int, AppearanceStyleBase>(); }
        protected virtual AppearanceStyleBase MergeStyles(AppearanceStyleBase style1, AppearanceStyleBase style2) {
            AppearanceStyle result = new AppearanceStyle();
            result.CopyFrom(style1);
            result.CopyFrom(style2);
            return result;
        }
        /// <summary>A style as the client takes it: [css class, inline css text].</summary>
        protected object GetStyleInfo(AppearanceStyleBase style) {
            if(style == null) return new object[] { string.Empty, string.Empty };
            WebControl probe = new WebControl(HtmlTextWriterTag.Td);
            style.AssignToControl(probe);
            return new object[] { probe.CssClass, probe.Style.Value ?? string.Empty };
        }
        protected virtual void PopulateStyleInfo(Dictionary<string, object> styleInfo) {
            styleInfo["fc"] = GetStyleInfo(GetFocusedCellStyle());
            styleInfo["bec"] = GetStyleInfo(GetBatchEditCellStyle());
            styleInfo["bemc"] = GetStyleInfo(GetBatchEditModifiedCellStyle());
            styleInfo["bemmc"] = GetStyleInfo(GetBatchEditMergedModifiedCellStyle());
            styleInfo["bedi"] = GetStyleInfo(GetBatchEditDeletedItemStyle());
            Dictionary<int, AppearanceStyleBase> columnStyles = GetColumnBatchEditModifiedCellStyles();
            foreach(KeyValuePair<int, AppearanceStyleBase> pair in columnStyles)
                styleInfo["bemc" + pair.Key] = GetStyleInfo(MergeStyles(GetBatchEditModifiedCellStyle(), pair.Value));
        }
        /// <summary>All batch-edit styles by key, and the markup of the error row.</summary>
        public Dictionary<string, object> GetStylesInfo() {
            Dictionary<string, object> result = new Dictionary<string, object>();
            PopulateStyleInfo(result);
            WebControl errorRow = CreateErrorItemControl();
            if(errorRow != null) {
                AppendOwnerControlCssClassName(errorRow);
                System.IO.StringWriter text = new System.IO.StringWriter();
                using(HtmlTextWriter writer = new HtmlTextWriter(text)) errorRow.RenderControl(writer);
                result["er"] = text.ToString();
            }
            return result;
        }
    }

    /// <summary>The appearance of exported cells.</summary>
    public class GridExportAppearanceBase : AppearanceStyle { }
}

namespace DevExpress.Web {
    using DevExpress.Web.Localization;

    public enum GridViewRowType { Data, Group, Filter, EmptyDataRow, Footer, GroupFooter, Header, InlineEdit, EditForm, EditingErrorRow, PreviewRow, Detail, Title, Pager, NewItemRow }

    /// <summary>Base of grid and tree-list columns: caption, name, visibility and position, width; tells its owner of changes.</summary>
    public abstract class WebColumnBase : CollectionItem, IWebControlObject {
        protected WebColumnBase() { }
        public ASPxWebControl OwnerControl {
            get {
                Collection collection = Collection;
                return collection != null ? collection.Owner as ASPxWebControl : null;
            }
        }
        public string Caption { get { return GetStringProperty("Caption", string.Empty); } set { SetStringProperty("Caption", string.Empty, value); OnColumnChanged(); } }
        public string Name { get { return GetStringProperty("Name", string.Empty); } set { SetStringProperty("Name", string.Empty, value); } }
        public string ToolTip { get { return GetStringProperty("ToolTip", string.Empty); } set { SetStringProperty("ToolTip", string.Empty, value); } }
        public virtual bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); OnColumnChanged(); } }
        public virtual int VisibleIndex { get { return GetIntProperty("VisibleIndex", -1); } set { SetIntProperty("VisibleIndex", -1, value); OnColumnChanged(); } }
        public virtual Unit Width { get { return GetUnitProperty("Width", Unit.Empty); } set { SetUnitProperty("Width", Unit.Empty, value); OnColumnChanged(); } }
        public bool ShowInCustomizationForm { get { return GetBoolProperty("ShowInCustomizationForm", true); } set { SetBoolProperty("ShowInCustomizationForm", true, value); } }

        protected internal virtual void OnColumnChanged() {
            IWebControlObject owner = OwnerControl;
            if(owner != null) owner.LayoutChanged();
        }
        protected internal void TemplatesChanged() {
            IWebControlObject owner = OwnerControl;
            if(owner != null) owner.TemplatesChanged();
        }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
        }

        protected virtual string GetDesignTimeCaption() { return Caption; }
        protected virtual int GetDesignTimeVisibleIndex() { return VisibleIndex; }
        protected virtual void SetDesignTimeVisibleIndex(int index) { VisibleIndex = index; }
        protected virtual bool GetDesignTimeVisible() { return Visible; }
        protected virtual void SetDesignTimeVisible(bool visible) { Visible = visible; }
        protected virtual string[] GetDesignTimeHiddenPropertyNames() { return new string[0]; }
        protected virtual PropertiesBase GetDesignTimeItemEditProperties() { return null; }

        bool IWebControlObject.IsDesignMode() { IWebControlObject owner = OwnerControl; return owner != null && owner.IsDesignMode(); }
        bool IWebControlObject.IsLoading() { IWebControlObject owner = OwnerControl; return owner != null && owner.IsLoading(); }
        bool IWebControlObject.IsRendering() { IWebControlObject owner = OwnerControl; return owner != null && owner.IsRendering(); }
        void IWebControlObject.LayoutChanged() { OnColumnChanged(); }
        void IWebControlObject.TemplatesChanged() { TemplatesChanged(); }
    }

    // the grid's events
    public class ASPxGridEditorCreateEventArgs : EventArgs {
        public ASPxGridEditorCreateEventArgs(EditPropertiesBase editorProperties, object value) { EditorProperties = editorProperties; Value = value; }
        public EditPropertiesBase EditorProperties { get; set; }
        public object Value { get; set; }
    }
    public class ASPxGridEditorEventArgs : EventArgs {
        public ASPxGridEditorEventArgs(ASPxEditBase editor, object value) { Editor = editor; Value = value; }
        public ASPxEditBase Editor { get; private set; }
        public object Value { get; private set; }
    }
    public class GridAutoFilterEventArgs : EventArgs {
        public GridAutoFilterEventArgs(CriteriaOperator criteria, GridViewAutoFilterEventKind kind, string value) { Criteria = criteria; Kind = kind; Value = value; }
        public CriteriaOperator Criteria { get; set; }
        public GridViewAutoFilterEventKind Kind { get; private set; }
        public string Value { get; set; }
    }
    public class GridOnClickRowFilterEventArgs : EventArgs {
        public GridOnClickRowFilterEventArgs(GridViewAutoFilterEventKind kind) { Kind = kind; Criteria = new Dictionary<string, CriteriaOperator>(); Values = new Dictionary<string, string>(); }
        public GridViewAutoFilterEventKind Kind { get; private set; }
        public Dictionary<string, CriteriaOperator> Criteria { get; private set; }
        public Dictionary<string, string> Values { get; private set; }
    }

    // header filter settings of a data column
    public class GridColumnDateRangeCalendarSettings : PropertiesBase {
        public bool ShowWeekNumbers { get { return GetBoolProperty("ShowWeekNumbers", false); } set { SetBoolProperty("ShowWeekNumbers", false, value); } }
        public DayOfWeek FirstDayOfWeek { get { return GetEnumProperty("FirstDayOfWeek", DayOfWeek.Sunday); } set { SetEnumProperty("FirstDayOfWeek", DayOfWeek.Sunday, value); } }
    }
    public class GridColumnDateRangePickerSettings : PropertiesBase {
        public string DisplayFormatString { get { return GetStringProperty("DisplayFormatString", string.Empty); } set { SetStringProperty("DisplayFormatString", string.Empty, value); } }
        public DateTime MinDate { get { return GetObjectProperty("MinDate", DateTime.MinValue); } set { SetObjectProperty("MinDate", DateTime.MinValue, value); } }
        public DateTime MaxDate { get { return GetObjectProperty("MaxDate", DateTime.MaxValue); } set { SetObjectProperty("MaxDate", DateTime.MaxValue, value); } }
    }
    public partial class GridColumnDateRangePeriodsSettings : PropertiesBase {
        public bool ShowDaysSection { get { return GetBoolProperty("ShowDaysSection", true); } set { SetBoolProperty("ShowDaysSection", true, value); } }
        public bool ShowWeeksSection { get { return GetBoolProperty("ShowWeeksSection", true); } set { SetBoolProperty("ShowWeeksSection", true, value); } }
        public bool ShowMonthsSection { get { return GetBoolProperty("ShowMonthsSection", true); } set { SetBoolProperty("ShowMonthsSection", true, value); } }
        public bool ShowYearsSection { get { return GetBoolProperty("ShowYearsSection", true); } set { SetBoolProperty("ShowYearsSection", true, value); } }
    }
    public enum GridHeaderFilterMode { Default, List, CheckedList, DateRangePicker, DateRangeCalendar }
    public partial class GridDataColumnHeaderFilterSettings : PropertiesBase {
        GridColumnDateRangeCalendarSettings calendar;
        GridColumnDateRangePickerSettings picker;
        GridColumnDateRangePeriodsSettings periods;
        public GridDataColumnHeaderFilterSettings(IDataColumnAdapter columnAdapter) { ColumnAdapter = columnAdapter; }
        protected IDataColumnAdapter ColumnAdapter { get; private set; }
        public GridHeaderFilterMode Mode { get { return GetEnumProperty("Mode", GridHeaderFilterMode.Default); } set { SetEnumProperty("Mode", GridHeaderFilterMode.Default, value); } }
        public GridColumnDateRangeCalendarSettings DateRangeCalendarSettings { get { return calendar ?? (calendar = CreateCalendarSettings()); } }
        public GridColumnDateRangePickerSettings DateRangePickerSettings { get { return picker ?? (picker = CreateDateRangePickerSettings()); } }
        public GridColumnDateRangePeriodsSettings DateRangePeriodsSettings { get { return periods ?? (periods = CreateDateRangePeriodsSettings()); } }
        protected virtual GridColumnDateRangeCalendarSettings CreateCalendarSettings() { return new GridColumnDateRangeCalendarSettings(); }
        protected virtual GridColumnDateRangePickerSettings CreateDateRangePickerSettings() { return new GridColumnDateRangePickerSettings(); }
        protected virtual GridColumnDateRangePeriodsSettings CreateDateRangePeriodsSettings() { return new GridColumnDateRangePeriodsSettings(); }
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            GridDataColumnHeaderFilterSettings src = source as GridDataColumnHeaderFilterSettings;
            if(src == null) return;
            DateRangeCalendarSettings.Assign(src.DateRangeCalendarSettings);
            DateRangePickerSettings.Assign(src.DateRangePickerSettings);
            DateRangePeriodsSettings.Assign(src.DateRangePeriodsSettings);
        }
        protected override IStateManager[] GetStateManagedObjects() {
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), DateRangeCalendarSettings, DateRangePickerSettings, DateRangePeriodsSettings);
        }
    }

    /// <summary>Size, position and behaviour of one popup window of a grid.</summary>
    public partial class GridPopupSettingsBase : PropertiesBase {
        public GridPopupSettingsBase(IPropertiesOwner owner) : base(owner) { }
        public Unit Width { get { return GetUnitProperty("Width", Unit.Empty); } set { SetUnitProperty("Width", Unit.Empty, value); } }
        public Unit Height { get { return GetUnitProperty("Height", Unit.Empty); } set { SetUnitProperty("Height", Unit.Empty, value); } }
        public Unit MinWidth { get { return GetUnitProperty("MinWidth", Unit.Empty); } set { SetUnitProperty("MinWidth", Unit.Empty, value); } }
        public Unit MinHeight { get { return GetUnitProperty("MinHeight", Unit.Empty); } set { SetUnitProperty("MinHeight", Unit.Empty, value); } }
        public bool ShowHeader { get { return GetBoolProperty("ShowHeader", true); } set { SetBoolProperty("ShowHeader", true, value); } }
        public bool Modal { get { return GetBoolProperty("Modal", false); } set { SetBoolProperty("Modal", false, value); } }
        public bool AllowResize { get { return GetBoolProperty("AllowResize", false); } set { SetBoolProperty("AllowResize", false, value); } }
        public AutoBoolean CloseOnEscape { get { return GetEnumProperty("CloseOnEscape", AutoBoolean.Auto); } set { SetEnumProperty("CloseOnEscape", AutoBoolean.Auto, value); } }
        public PopupHorizontalAlign HorizontalAlign { get { return GetEnumProperty("HorizontalAlign", PopupHorizontalAlign.NotSet); } set { SetEnumProperty("HorizontalAlign", PopupHorizontalAlign.NotSet, value); } }
        public PopupVerticalAlign VerticalAlign { get { return GetEnumProperty("VerticalAlign", PopupVerticalAlign.NotSet); } set { SetEnumProperty("VerticalAlign", PopupVerticalAlign.NotSet, value); } }
        public int HorizontalOffset { get { return GetIntProperty("HorizontalOffset", 0); } set { SetIntProperty("HorizontalOffset", 0, value); } }
        public int VerticalOffset { get { return GetIntProperty("VerticalOffset", 0); } set { SetIntProperty("VerticalOffset", 0, value); } }
    }
    public class GridCustomizationWindowPopupSettings : GridPopupSettingsBase { public GridCustomizationWindowPopupSettings(IPropertiesOwner owner) : base(owner) { } }
    public class GridFilterControlPopupSettings : GridPopupSettingsBase { public GridFilterControlPopupSettings(IPropertiesOwner owner) : base(owner) { } }
    public class GridHeaderFilterPopupSettings : GridPopupSettingsBase { public GridHeaderFilterPopupSettings(IPropertiesOwner owner) : base(owner) { } }
    public partial class GridEditFormPopupSettings : GridPopupSettingsBase { public GridEditFormPopupSettings(IPropertiesOwner owner) : base(owner) { } }

    /// <summary>The panel shown while a callback runs.</summary>
    public class SettingsLoadingPanel : PropertiesBase {
        public SettingsLoadingPanel(IPropertiesOwner owner) : base(owner) { }
        public string Text { get { return GetStringProperty("Text", "Loading&hellip;"); } set { SetStringProperty("Text", "Loading&hellip;", value); } }
        public int Delay { get { return GetIntProperty("Delay", 300); } set { SetIntProperty("Delay", 300, value); } }
        public bool Enabled { get { return GetBoolProperty("Enabled", true); } set { SetBoolProperty("Enabled", true, value); } }
        public bool ShowImage { get { return GetBoolProperty("ShowImage", true); } set { SetBoolProperty("ShowImage", true, value); } }
        public ImagePosition ImagePosition { get { return GetObjectProperty("ImagePosition", ImagePosition.Left); } set { SetObjectProperty("ImagePosition", ImagePosition.Left, value); } }
    }
    public enum ImagePosition { Left, Top, Right, Bottom }

    /// <summary>Pager settings: visibility, position, numeric buttons.</summary>
    public partial class PagerSettingsEx : PropertiesBase {
        public PagerSettingsEx(IPropertiesOwner owner) : base(owner) { }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); } }
        public virtual PagerPosition Position { get { return GetEnumProperty("Position", PagerPosition.Bottom); } set { SetEnumProperty("Position", PagerPosition.Bottom, value); Changed(); } }
        public int NumericButtonCount { get { return GetIntProperty("NumericButtonCount", 10); } set { SetIntProperty("NumericButtonCount", 10, value); } }
    }

    /// <summary>The search panel of a grid.</summary>
    public partial class ASPxGridSearchPanelSettings : PropertiesBase {
        public ASPxGridSearchPanelSettings(IPropertiesOwner owner) : base(owner) { }
        public bool Visible { get { return GetBoolProperty("Visible", false); } set { SetBoolProperty("Visible", false, value); Changed(); } }
        public int Delay { get { return GetIntProperty("Delay", 1200); } set { SetIntProperty("Delay", 1200, value); } }
        public string ColumnNames { get { return GetStringProperty("ColumnNames", "*"); } set { SetStringProperty("ColumnNames", "*", value); Changed(); } }
        public bool SearchInPreview { get { return GetBoolProperty("SearchInPreview", false); } set { SetBoolProperty("SearchInPreview", false, value); Changed(); } }
        /// <summary>The named columns; all when ColumnNames is "*".</summary>
        public bool IsColumnListed(string name) {
            if(ColumnNames == "*") return true;
            return ColumnNames.Split(';', ',').Select(s => s.Trim()).Contains(name);
        }
    }

    /// <summary>The texts of a grid common to the grid family.</summary>
    public class ASPxGridTextSettingsBase : PropertiesBase {
        public ASPxGridTextSettingsBase(ASPxWebControl owner) : base(owner) { }
        public new ASPxWebControl Owner { get { return (ASPxWebControl)base.Owner; } }
        public string CommandApplyFilter {
            get { return GetStringProperty("CommandApplyFilter", ASPxGridViewLocalizer.GetString(ASPxGridViewStringId.CommandApplyFilter)); }
            set { SetStringProperty("CommandApplyFilter", ASPxGridViewLocalizer.GetString(ASPxGridViewStringId.CommandApplyFilter), value); }
        }
        public string CommandClearFilter {
            get { return GetStringProperty("CommandClearFilter", ASPxGridViewLocalizer.GetString(ASPxGridViewStringId.CommandClearFilter)); }
            set { SetStringProperty("CommandClearFilter", ASPxGridViewLocalizer.GetString(ASPxGridViewStringId.CommandClearFilter), value); }
        }
        /// <summary>The text of a grid command button; the filter and search buttons take this object's texts.</summary>
        protected internal string GetCommandButtonText(GridCommandButtonType buttonType, bool isBatchEditMode) {
            switch(buttonType) {
                case GridCommandButtonType.ApplyFilter: return CommandApplyFilter;
                case GridCommandButtonType.ClearFilter: return CommandClearFilter;
                case GridCommandButtonType.ApplySearchPanelFilter: return "Search";
                case GridCommandButtonType.ClearSearchPanelFilter: return CommandClearFilter;
                case GridCommandButtonType.Cancel: return isBatchEditMode ? "Cancel changes" : "Cancel";
                case GridCommandButtonType.Update: return isBatchEditMode ? "Save changes" : "Update";
                default: return CommonUtils.SplitPascalCaseString(buttonType.ToString());
            }
        }
        public string SearchPanelEditorNullText {
            get { return GetStringProperty("SearchPanelEditorNullText", ASPxGridViewLocalizer.GetString(ASPxGridViewStringId.SearchPanelEditorNullText)); }
            set { SetStringProperty("SearchPanelEditorNullText", ASPxGridViewLocalizer.GetString(ASPxGridViewStringId.SearchPanelEditorNullText), value); }
        }
    }

}

namespace DevExpress.Utils.Design {
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Globalization;
    /// <summary>A type converter for collection properties in the designer: shows the collection as text.</summary>
    public class UniversalCollectionTypeConverter : TypeConverter {
        public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType) {
            if(destinationType == typeof(string) && value is ICollection) return "(Collection)";
            return base.ConvertTo(context, culture, value, destinationType);
        }
    }
}
