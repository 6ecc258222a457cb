/*
 * Carries tree list batch edits from the client state into data source operations and tree list
 * events. Inserted records arrive as a flat set linked by client parent keys. LoadInsertNodesState
 * rebuilds them into a tree, and insertion walks it depth first, visiting a node's children only
 * after that node passed validation. While a node is inserted, BeginInsertNode and EndInsertNode
 * mark it so SetInsertedNodeKeyValue can record the key the data source assigned. A child whose
 * parent key is a client GUID resolves to that recorded key. Updates, deletes and validation build
 * ordered value dictionaries from client values and current node values.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Linq;
using System.Web.UI.WebControls;
using DevExpress.Web.Data;
using DevExpress.Utils.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxTreeList.Internal {
	/// <summary>
	/// One client-inserted node: its client key, its parent's client key, its raw string values and
	/// its inserted children.
	/// </summary>
	public class TreeListNodeInfo {
		public TreeListNodeInfo() {
			Values = new Dictionary<string, string>();
			ChildNodes = new List<TreeListNodeInfo>();
		}
		public string NodeKey { get; set; }
		public string ParentNodeKey { get; set; }
		public List<TreeListNodeInfo> ChildNodes { get; set; }
		public Dictionary<string, string> Values { get; set; }
	}
	public class TreeListBatchEditHelper : BatchEditHelper {
		public TreeListBatchEditHelper(IBatchEditHelperOwner owner)
			: base(owner) {
			InsertedNodesKeyHash = new Dictionary<string, object>();
			ClientInsertNodeState = new List<TreeListNodeInfo>();
		}
		/// <summary>
		/// Field under which every client-inserted record carries its parent's key;
		/// CheckEditDictionary removes it before values reach the data source.
		/// </summary>
		public const string ParentRecordKeyName = "DX_ParentRecordKey_DX";
		/// <summary>
		/// Sentinel distinct from null: null means the new node goes under the root, while this
		/// object means the parent key could not be resolved.
		/// </summary>
		internal static readonly object EmptyParentNodeKey = new object();
		public ASPxTreeList TreeList { get { return Control as ASPxTreeList; } }
		protected internal List<TreeListNodeInfo> ClientInsertNodeState { get; set; }
		protected TreeListDataHelper DataHelper { get { return TreeList.TreeDataHelper; } }
		protected internal TreeListRenderHelper RenderHelper { get { return TreeList.RenderHelper; } }
		/// <summary>
		/// Prefix of keys generated on the client for new nodes; a parent key with this prefix
		/// points to another node inserted in the same batch.
		/// </summary>
		const string DXClientGuidKey = "DXGUID";
		public const string ClientRecordKeyName = "DX_RecordKey_DX";
		bool nodeInsertProcessing;
		string insertingNodeKey;
		/// <summary>
		/// Maps the client key of each inserted node to the key value reported through
		/// SetInsertedNodeKeyValue, so later children can find their parent.
		/// </summary>
		protected Dictionary<string, object> InsertedNodesKeyHash { get; private set; }
		public override void LoadClientState(Hashtable state) {
			base.LoadClientState(state);
			// Cleared first so that loading the state again rebuilds the tree instead of appending
			// duplicates.
			ClientInsertNodeState.Clear();
			LoadInsertNodesState(ClientInsertState, ClientInsertNodeState);
		}
		protected override void OnBatchUpdate(ASPxDataBatchUpdateEventArgs args) {
			var treeListBatchUpdateEventArgs = CreateBatchUpdateArgs(args);
			TreeList.RaiseBatchUpdate(treeListBatchUpdateEventArgs);
			// Handled is copied back so that the base helper sees whether the tree list handler
			// processed the batch.
			args.Handled = treeListBatchUpdateEventArgs.Handled;
		}
		/// <summary>
		/// Update and delete values are copied unchanged. The source insert values are replaced by
		/// only those reached through valid nodes, in tree order, so invalid nodes and their
		/// descendants drop out of both lists.
		/// </summary>
		protected virtual ASPxTreeListBatchUpdateEventArgs CreateBatchUpdateArgs(ASPxDataBatchUpdateEventArgs source) {
			var result = new ASPxTreeListBatchUpdateEventArgs();
			result.UpdateValues.AddRange(source.UpdateValues);
			result.DeleteValues.AddRange(source.DeleteValues);
			var validInsertNodeValues = new List<ASPxDataInsertValues>();
			PopulateInsertNodeInfo(ClientInsertNodeState, result.InsertNodes, source.InsertValues, validInsertNodeValues);
			source.InsertValues.Clear();
			source.InsertValues.AddRange(validInsertNodeValues);
			return result;
		}
		protected void PopulateInsertNodeInfo(List<TreeListNodeInfo> source, List<ASPxTreeListInsertNodeInfo> target, List<ASPxDataInsertValues> values, List<ASPxDataInsertValues> validNodeValues) {
			foreach(TreeListNodeInfo clientNodeInfo in source) {
				// A node with no validation entry counts as invalid.
				bool isValid = InsertRecordValidationState.ContainsKey(clientNodeInfo.NodeKey) && InsertRecordValidationState[clientNodeInfo.NodeKey];
				// Values are matched by the string form of the record key; a node without matching
				// values is skipped together with its subtree.
				ASPxDataInsertValues valueInfo = values.FirstOrDefault(v => v.RecordKey.ToString() == clientNodeInfo.NodeKey);
				if(isValid && valueInfo != null) {
					var node = new ASPxTreeListInsertNodeInfo(valueInfo);
					target.Add(node);
					validNodeValues.Add(valueInfo);
					PopulateInsertNodeInfo(clientNodeInfo.ChildNodes, node.ChildNodes, values, validNodeValues);
				}
			}
		}
		protected override void InsertRecords() {
			if(AllowInsert)
				InsertTreeListNodes(ClientInsertNodeState);
		}
		protected virtual void InsertTreeListNodes(List<TreeListNodeInfo> nodes) {
			foreach(var node in nodes) {
				bool isValid = InsertRecordValidationState.ContainsKey(node.NodeKey) && InsertRecordValidationState[node.NodeKey];
				if(isValid) {
					// A parent is inserted before its children, so its key is in
					// InsertedNodesKeyHash by the time the children resolve their parent key.
					SafeExecuteAction(InsertRecord, node.NodeKey);
					InsertedRecordKeys.Add(node.NodeKey);
					InsertTreeListNodes(node.ChildNodes);
				}
			}
		}
		/// <summary>
		/// Order matters: CheckEditDictionary resolves the parent key and filters values before
		/// BeginInsertNode opens the window in which SetInsertedNodeKeyValue records the new key,
		/// and EndInsertNode closes it after the data helper call.
		/// </summary>
		protected override void InsertRecord(object key) {
			var args = new ASPxDataInsertingEventArgs(CreateDataInsertValues(key));
			CheckEditDictionary(args.NewValues, GetDataSourceParametersMode.Insert);
			BeginInsertNode(key as string);
			DataHelper.InsertNodeDataCore(args);
			// For a node under the root the resolved parent value is null, so no node is expanded.
			var parentKeyValue = args.NewValues.Contains(TreeList.ParentFieldName) ? args.NewValues[TreeList.ParentFieldName] : null;
			EndInsertNode(parentKeyValue);
		}
		public void SetInsertedNodeKeyValue(object value) {
			// Outside BeginInsertNode and EndInsertNode, or without a client key, the value is
			// ignored; string values are converted to the key type, others are stored as they are.
			if(nodeInsertProcessing && !string.IsNullOrEmpty(insertingNodeKey)) {
				object keyValue = (value is string) ? DataHelper.ConvertKeyValue((string)value) : value;
				InsertedNodesKeyHash[insertingNodeKey] = keyValue;
			}
		}
		protected void BeginInsertNode(string nodeKey) {
			nodeInsertProcessing = true;
			insertingNodeKey = nodeKey;
		}
		protected void EndInsertNode(object parentKey) {
			nodeInsertProcessing = false;
			insertingNodeKey = null;
			if(parentKey != null)
				DataHelper.SetNodeExpanded(GetNodeKey(parentKey), true);
		}
		/// <summary>
		/// Three cases: the root client key returns null; a GUID-prefixed key is looked up among
		/// nodes inserted earlier; any other key is converted to the key type. A GUID key with no
		/// recorded value stays the sentinel and raises the exception.
		/// </summary>
		protected virtual object GetInsertedNodeParentNodeKeyValue(OrderedDictionary orderedDictionary) {
			object result = EmptyParentNodeKey;
			string keyValue = orderedDictionary[ParentRecordKeyName].ToString();
			if(keyValue == TreeListRenderHelper.RootNodeClientKey)
				return null;
			if(keyValue.StartsWith(DXClientGuidKey)) {
				if(InsertedNodesKeyHash.ContainsKey(keyValue)) {
					result = InsertedNodesKeyHash[keyValue];
				}
			} else {
				result = DataHelper.ConvertKeyValue(keyValue);
			}
			if(result == EmptyParentNodeKey)
				throw new ArgumentException("The parent node key is undefined. Use the approach described at http://docs.example/#AspNet/CustomDocument120226 to specify the key value for a newly inserted parent node.");
			return result;
		}
		protected override void UpdateRecord(object key) {
			// Old and new values both pass through the update parameter filter, so fields the data
			// source does not declare are dropped from each.
			var args = new ASPxDataUpdatingEventArgs(CreateDataUpdateValues(key, null));
			CheckEditDictionary(args.OldValues, GetDataSourceParametersMode.Update);
			CheckEditDictionary(args.NewValues, GetDataSourceParametersMode.Update);
			DataHelper.UpdateNodeDataCore(args);
		}
		protected override void DeleteRecord(ASPxDataDeleteValues deleteRowValues) {
			string key = GetNodeKey(deleteRowValues.RecordKey);
			TreeList.DeleteNodeInternal(key);
		}
		protected override ASPxDataInsertValues CreateDataInsertValues(object key) {
			var res = new ASPxDataInsertValues(key);
			FillEditDictionaries(null, res.NewValues, null, key);
			return res;
		}
		protected override ASPxDataUpdateValues CreateDataUpdateValues(object key, ParameterCollection updateParams) {
			var res = new ASPxDataUpdateValues(key);
			FillEditDictionaries(res.OldValues, res.NewValues, res.Keys, key);
			return res;
		}
		/// <summary>
		/// Values are read from the current node for every data column; if the node is not found,
		/// each value is null.
		/// </summary>
		protected override ASPxDataDeleteValues CreateDataDeleteValues(object key) {
			var res = new ASPxDataDeleteValues(key);
			foreach(var column in RenderHelper.AllDataColumns) {
				res.Values[column.FieldName] = GetRecordValue(key, column.FieldName);
			}
			FillEditKeys(res.Keys, key);
			return res;
		}
		protected override bool ParseEditorValue(object key, string fieldName,
			object value, bool isNew, out object parsedValue) {
			// The parent key of a new record is kept raw because it may be a client GUID that only
			// GetInsertedNodeParentNodeKeyValue can resolve.
			if(fieldName == ParentRecordKeyName && isNew) {
				parsedValue = value;
			} else {
				parsedValue = DataHelper.ConvertEditingValue(value, fieldName);
			}
			return true;
		}
		protected override bool ValidateInsertedRecordCore(object key) {
			return ValidateNode(key, true);
		}
		protected override bool ValidateUpdatedRecordCore(object key) {
			return ValidateNode(key, false);
		}
		protected override IEnumerable<object> GetCurrentPageRecordKeys() {
			// Keys of the nodes the iterator yields from the root, converted from their string
			// form to the key type.
			var nodeIterator = DataHelper.CreateNodeIterator(TreeList.RootNode, false);
			var nodes = nodeIterator.All;
			return nodes.Select(n => DataHelper.ConvertKeyValue(n.Key));
		}
		protected override object GetRecordValue(object key, string fieldName) {
			var node = GetNode(key);
			if(node == null) return null;
			return node.GetValue(fieldName);
		}
		public void InitNewNodeValues() {
			var args = new ASPxDataInitNewRowEventArgs();
			TreeList.RaiseInitNewNode(args);
			SetNewRecordInitValues(args.NewValues);
		}
		protected override string GetRecordKeyForScript(object key) {
			return GetNodeKey(key);
		}
		protected override object ConvertClientKeyValue(string value, bool isNew) {
			// For example, a new record key "DXGUID…" stays a string, while any other key is
			// converted to the data key type.
			if(isNew && value.StartsWith(DXClientGuidKey))
				return value;
			return DataHelper.ConvertKeyValue(value);
		}
		protected override object GetCellValue(string fieldName, DictionaryEntry cellPair) {
			if(fieldName == ParentRecordKeyName) {
				// Returned untouched so the base conversion does not alter a parent key that may
				// be a client GUID.
				return cellPair.Value;
			} else {
				return base.GetCellValue(fieldName, cellPair);
			}
		}
		/// <summary>
		/// Deletion is allowed only for keys that resolve to an existing node.
		/// </summary>
		protected override bool CanDeleteRecord(object itemKey) {
			TreeListNode node = GetNode(itemKey);
			return node != null;
		}
		TreeListNode GetNode(object key) {
			return DataHelper.GetNodeByKey(GetNodeKey(key));
		}
		string GetNodeKey(object key) {
			return TreeListNode.PrepareKey(key);
		}
		/// <summary>
		/// A null oldValues selects add mode, which reads ClientInsertedValues instead of
		/// ClientUpdatedValues. A key without client values returns early, so the dictionaries, and
		/// keys too, stay empty. In add mode, fields the tree list will not load from the client
		/// are omitted. In update mode such fields take the node's current value, so their new
		/// value equals the old one.
		/// </summary>
		void FillEditDictionaries(OrderedDictionary oldValues, OrderedDictionary newValues, OrderedDictionary keys, object key) {
			bool isAddMode = (oldValues == null);
			var editDictionary = isAddMode ? ClientInsertedValues : ClientUpdatedValues;
			if(!editDictionary.ContainsKey(key))
				return;
			var nodeValues = editDictionary[key];
			foreach(KeyValuePair<string, object> pair in nodeValues) {
				string fieldName = pair.Key;
				if(!isAddMode) {
					oldValues[fieldName] = GetRecordValue(key, fieldName);
				}
				object value = pair.Value;
				bool canSetClientValue = TreeList.CanLoadClientValue(fieldName);
				if(isAddMode) {
					if(canSetClientValue)
						newValues[fieldName] = value;
				} else {
					if(!canSetClientValue) {
						value = GetRecordValue(key, fieldName);
					}
					newValues[fieldName] = value;
				}
			}
			if(keys != null) {
				FillEditKeys(keys, key);
			}
		}
		/// <summary>
		/// An empty parameter collection is treated like null, which keeps every field. For inserts
		/// the resolved parent key goes in first and the two internal key fields are removed. A
		/// client value named like ParentFieldName that passes the filter then overwrites it.
		/// Finally the dictionary is rebuilt with DBNull values turned into null.
		/// </summary>
		void CheckEditDictionary(OrderedDictionary orderedDictionary, GetDataSourceParametersMode mode) {
			var changedValuesParams = DataHelper.GetDataSourceParameters(TreeList.GetDataSourceView(), mode);
			if(changedValuesParams != null && changedValuesParams.Count == 0)
				changedValuesParams = null;
			var filteredValues = new Dictionary<string, object>();
			if(mode == GetDataSourceParametersMode.Insert) {
				filteredValues[TreeList.ParentFieldName] = GetInsertedNodeParentNodeKeyValue(orderedDictionary);
				orderedDictionary.Remove(ParentRecordKeyName);
				orderedDictionary.Remove(ClientRecordKeyName);
			}
			foreach(DictionaryEntry de in orderedDictionary) {
				string fieldName = de.Key.ToString();
				if(changedValuesParams == null || changedValuesParams[fieldName] != null) {
					filteredValues[fieldName] = de.Value;
				}
			}
			orderedDictionary.Clear();
			foreach(var pair in filteredValues) {
				object value = pair.Value;
				if(value == DBNull.Value)
					value = null;
				orderedDictionary.Add(pair.Key, value);
			}
		}
		void FillEditKeys(OrderedDictionary keys, object key) {
			string keyFieldName = TreeList.KeyFieldName;
			keys.Add(keyFieldName, key);
		}
		/// <summary>
		/// Values are filled the same way as for the actual insert or update, the event is raised,
		/// and its errors are stored under the node key; the node is valid only when no error was
		/// reported.
		/// </summary>
		bool ValidateNode(object key, bool isNew) {
			var e = new TreeListNodeValidationEventArgs(isNew);
			if(isNew) {
				FillEditDictionaries(null, e.NewValues, null, key);
			} else {
				FillEditDictionaries(e.OldValues, e.NewValues, e.Keys, key);
			}
			TreeList.RaiseNodeValidating(e);
			LoadNodeValidationErrors(GetNodeKey(key), e);
			return !e.HasErrors;
		}
		void LoadNodeValidationErrors(string nodekey, TreeListNodeValidationEventArgs e) {
			var validationErrors = new Dictionary<IWebGridDataColumnBase, string>();
			foreach(var fieldName in e.Errors.Keys) {
				// Errors for field names without a matching edit column are dropped; the
				// node-level error is passed on separately.
				var column = EditColumns.FirstOrDefault(c => c.FieldName == fieldName);
				if(column != null)
					validationErrors[column] = e.Errors[fieldName];
			}
			LoadValidationErrorsCore(new BatchEditRecordValidationErrors(nodekey, e.NodeError, validationErrors));
		}
		public static void LoadInsertNodesState(Dictionary<string, Dictionary<string, string>> insertState, List<TreeListNodeInfo> insertNodeState) {
			// Roots of the rebuilt tree are records whose parent key lacks the GUID prefix,
			// meaning an existing node or the root client key. A record whose GUID parent matches
			// no inserted record is never reached.
			var nodesValues = insertState.Where(i => !i.Value[ParentRecordKeyName].StartsWith(DXClientGuidKey))
				.Select(i => i.Value).ToList();
			LoadNodesInsertState(insertNodeState, nodesValues, insertState);
		}
		protected static void LoadNodesInsertState(List<TreeListNodeInfo> nodes, List<Dictionary<string, string>> values, Dictionary<string, Dictionary<string, string>> state) {
			foreach(var nodeValues in values) {
				var node = new TreeListNodeInfo {
					NodeKey = nodeValues[ClientRecordKeyName],
					ParentNodeKey = nodeValues[ParentRecordKeyName],
				};
				nodes.Add(node);
				foreach(var item in nodeValues) {
					node.Values.Add(item.Key, item.Value);
				}
				// Children are found by scanning the whole state for records whose parent key
				// equals this node's client key.
				var childValues = state.Where(i => i.Value[ParentRecordKeyName] == node.NodeKey)
					.Select(i => i.Value).ToList();
				LoadNodesInsertState(node.ChildNodes, childValues, state);
			}
		}
	}
}
