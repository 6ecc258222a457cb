/*
 * Records each localizable value the client requests, swaps it for a placeholder key shaped like
 * "##path_name##", and later builds per-aspect tables that map those keys to texts. The Process
 * methods fill the registries during client creation. CollectLocalization then visits each aspect,
 * with "" first, and for each one gathers model values, enum captions and CaptionHelper texts,
 * then fills missing keys from registered defaults and finally applies custom delegates, so later
 * steps complete or override earlier ones. All state lives on the instance, so keys must be
 * registered on the same object that collects them.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Localization;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Model.NodeGenerators;
using DevExpress.ExpressApp.Model.NodeWrappers;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Utils.Reflection;

namespace DevExpress.ExpressApp.Localization.Mobile.Helpers {
	class LocalizationAggregator {
		/// <summary>
		/// Placeholder key to the value supplied with the request; used as the fallback when the
		/// model yields nothing for an aspect.
		/// </summary>
		Dictionary<string, string> registeredKeys = new Dictionary<string, string>();
		/// <summary>
		/// Keys whose text is computed during collection; applied last, so they override every
		/// other source.
		/// </summary>
		Dictionary<string, Func<string>> registeredCustomLocalizedValueDelegates = new Dictionary<string, Func<string>>();
		/// <summary>
		/// Node paths with at least one registered key; only the keys matter (the value is always
		/// 0), and they prune the model walk.
		/// </summary>
		Dictionary<string, int> registeredModelNodePaths = new Dictionary<string, int>();
		/// <summary>
		/// Enum types whose every value is emitted at collection, not just the value that was
		/// requested.
		/// </summary>
		HashSet<Type> registeredEnums = new HashSet<Type>();
		/// <summary>
		/// Group path to the item names resolved through CaptionHelper.
		/// </summary>
		Dictionary<string, HashSet<string>> registeredItemsByNodePath = new Dictionary<string, HashSet<string>>();

		public void RegisterCustomLocalizedValueDelegate(string targetKey, Func<string> customDelegate) {
			if(customDelegate != null) {
				registeredCustomLocalizedValueDelegates[targetKey] = customDelegate;
			}
			else {
				registeredCustomLocalizedValueDelegates.Remove(targetKey);	
			}
		}

		public void ProcessModelValueLocalization(LocalizeModelValueByPathEventArgs args) {
			HashSet<string> itemNames;
			if(!registeredItemsByNodePath.TryGetValue(args.GroupPath, out itemNames)) {
				itemNames = new HashSet<string>();
				registeredItemsByNodePath[args.GroupPath] = itemNames;
			}
			if(!itemNames.Contains(args.ItemName)) {
				itemNames.Add(args.ItemName); 
			}
			// Example: GroupPath "Messages" with ItemName "Save" gives "##Messages_Save##".
			args.LocalizedValue = DecorateKey(args.GroupPath + "_" + args.ItemName);
		}

		public void ProcessModelValueLocalization(LocalizeModelValueEventArgs args) {
			args.LocalizedValue = CreateLocalizationKey(ModelEditorHelper.GetModelNodePath(args.Node), args.LocalizedPropertyName, args.LocalizedValue);
		}
		public void ProcessActionLocalization(LocalizeActionPropertyEventArgs args) {
			args.LocalizedValue = CreateLocalizationKey(CalcSourceNodePath(args), args.LocalizedPropertyName, args.LocalizedValue);
		}
		public void ProcessEnumLocalization(LocalizeEnumValueEventArgs args) {
			args.LocalizedValue = GetEnumValueKeyCore(args.EnumType, args.LocalizedEnumValue);
			if(!registeredEnums.Contains(args.EnumType)) {
				registeredEnums.Add(args.EnumType);
			}
		}

		/// <summary>
		/// Example: nodePath @"Views\Contact_DetailView" with propertyName "Caption" gives
		/// "##Views_Contact_DetailView_Caption##"; registering the same key again overwrites the
		/// stored default.
		/// </summary>
		public string CreateLocalizationKey(string nodePath, string propertyName, string defaultValue) {
			string result = DecorateKey(nodePath + "_" + propertyName);
			registeredKeys[result] = defaultValue;
			registeredModelNodePaths[nodePath] = 0;
			return result;
		}

		/// <summary>
		/// Returns aspect name to a key-to-text table, plus an "ExtraParams" entry holding
		/// "PreferredLanguage" when the model's preferred language is not "(User language)"
		/// (compared case-insensitively). Model and by-path values are inserted with Add, so a key
		/// produced twice within one aspect throws ArgumentException.
		/// </summary>
		public Dictionary<string, Dictionary<string, string>> CollectLocalization(ModelApplicationBase modelApplication) {
			string oldAspect = modelApplication.CurrentAspectProvider.CurrentAspect;
			List<string> aspects = GetAspects(modelApplication);
			Dictionary<string, Dictionary<string, string>> localizationStringsResult = new Dictionary<string, Dictionary<string, string>>();
			try {				
				for(int i = 0; i < aspects.Count; i++) {
					modelApplication.CurrentAspectProvider.CurrentAspect = aspects[i];					
					Dictionary<string, string> valuesByAspect = new Dictionary<string, string>();
					CollectModelLocalizationValuesRecursively(modelApplication, valuesByAspect);
					CollectEnumLocalizationValuesRecursively(valuesByAspect);
					CollectLocalizationValuesByPath(valuesByAspect);
					FillEmptyRegisteredValuesByDefault(valuesByAspect);
					FillByCustomDelegates(valuesByAspect);
					localizationStringsResult.Add(aspects[i], valuesByAspect);
				}
			}
			finally {
				// Restores the original aspect even when collection throws, so the model is not
				// left switched to another language.
				modelApplication.CurrentAspectProvider.CurrentAspect = oldAspect;
			}
			if(((IModelApplication)modelApplication).PreferredLanguage.ToLower() != "(User language)".ToLower()) {		
				Dictionary<string, string> valuesByAspect = new Dictionary<string, string>();	
				// Records the aspect that was active before collection as the preferred language.
				valuesByAspect.Add("PreferredLanguage", modelApplication.GetAspect(modelApplication.GetAspectIndex(oldAspect)));
				localizationStringsResult.Add("ExtraParams", valuesByAspect); 
			}
			return localizationStringsResult;
		}
		/// <summary>
		/// Only keys still absent after the model, enum and path steps receive their request-time
		/// default.
		/// </summary>
		void FillEmptyRegisteredValuesByDefault(Dictionary<string, string> valuesByAspect) {
			foreach (string key in registeredKeys.Keys) {
				if(!valuesByAspect.ContainsKey(key))
					valuesByAspect[key] = registeredKeys[key];
			}
		}
		void FillByCustomDelegates(Dictionary<string, string> valuesByAspect) {
			foreach (string key in registeredCustomLocalizedValueDelegates.Keys) {
				// Runs once per aspect while CurrentAspect is set, so a delegate can return text
				// for that language.
				valuesByAspect[key] = registeredCustomLocalizedValueDelegates[key].Invoke();
			}
		}

		public const string localizationKeyDecorator = "##";
		public const string ActionKeyPrefix = @"ActionDesign\Actions\";
		public const string ChoiceActionItemSubLevelKey = @"\ChoiceActionItems\";
		string DecorateKey(string key) {
			// Backslashes become underscores: @"ActionDesign\Actions\Save" with "_Caption" gives
			// "##ActionDesign_Actions_Save_Caption##".
			string result = localizationKeyDecorator + key.Replace(@"\", "_") + localizationKeyDecorator;
			return result;
		}
		internal List<string> GetAspects(ModelApplicationBase applicationModel) {
			List<string> result = new List<string>(applicationModel.GetAspectNames());
			// An entry "" is inserted ahead of the model's aspect names, so it is always collected
			// first.
			result.Insert(0, "");
			return result;
		}

		/// <summary>
		/// Walks the model tree depth-first. A node's path is computed once, on its first
		/// localizable value, and an unregistered path ends the value loop for that node only; its
		/// children are still visited.
		/// </summary>
		void CollectModelLocalizationValuesRecursively(ModelNode node, Dictionary<string, string> values) {
			string groupPath = null;
			foreach (ModelValueInfo info in node.NodeInfo.ValuesInfo) {
				if(info.IsLocalizable) {
					if(groupPath == null) {
						groupPath = ModelEditorHelper.GetModelNodePath(node);
					}
					if(!registeredModelNodePaths.ContainsKey(groupPath))
						break;
					string itemPath = DecorateKey(groupPath + "_" + info.Name);
					if(registeredKeys.ContainsKey(itemPath)) {
						// Reads the value for the current aspect, which may be null.
						values.Add(itemPath, node.GetValue<string>(info.Name));
					}
				}
			}
			for (int i = 0; i < node.NodeCount; i++) {
				CollectModelLocalizationValuesRecursively(node.Nodes[i], values);
			}
		}
		void CollectLocalizationValuesByPath(Dictionary<string, string> values) {
			foreach (KeyValuePair<string, HashSet<string>> pair in registeredItemsByNodePath) {
				foreach (string item in pair.Value) {
					string full = DecorateKey(pair.Key + "_" + item);
					string text = CaptionHelper.GetLocalizedText(pair.Key, item);
					values.Add(full, text);
				}
			}
		}
		void CollectEnumLocalizationValuesRecursively(Dictionary<string, string> values) {
			foreach (Type enumType in registeredEnums) {
				// Captions come from EnumDescriptor; the indexer lets a repeated key overwrite the
				// earlier one instead of throwing.
				EnumDescriptor descriptor = new EnumDescriptor(enumType);
				foreach (object enumValue in descriptor.Values) {
					values[GetEnumValueKeyCore(enumType, enumValue)] = descriptor.GetCaption(enumValue);
				};
			}
		}

		private string GetEnumValueKeyCore(Type enumType, object enumValue) {
			// Nullable enums use the underlying type, so Color? and Color share keys; Type's
			// string form is its full name, e.g. type Ns.Color with value Red gives
			// "##Ns.Color_Red##".
			if(TypeHelper.IsNullable(enumType)) {
				return DecorateKey(TypeHelper.GetUnderlyingType(enumType) + "_" + enumValue);
			}
			return DecorateKey(enumType + "_" + enumValue);
		}
		private string CalcSourceNodePath(LocalizeActionPropertyEventArgs args) {
			if(args is LocalizeChoiceActionItemPropertyEventArgs)
				return CalcSourceNodePathForChoiceActionItem((LocalizeChoiceActionItemPropertyEventArgs)args);
			return CalcSourceNodePathForSimpleAction(args);
		}
		private string CalcSourceNodePathForSimpleAction(LocalizeActionPropertyEventArgs args) {
			// Prefers the real model node path and falls back to ActionKeyPrefix plus the action's
			// model Id.
			ModelNode sourceModelNode = GetModelSourceNode(args.Action.Model);
			if(sourceModelNode != null)
				return ModelEditorHelper.GetModelNodePath(sourceModelNode);
			return ActionKeyPrefix + args.Action.Model.Id;
		}

		/// <summary>
		/// Without a model node, the path is built from the root item down: action "Filter" with
		/// item "B" under "A" gives
		/// @"ActionDesign\Actions\Filter\ChoiceActionItems\A\ChoiceActionItems\B", while
		/// ShowNavigationItem gives @"NavigationItems\Items\A\Items\B".
		/// </summary>
		private string CalcSourceNodePathForChoiceActionItem(LocalizeChoiceActionItemPropertyEventArgs args) {
			ModelNode sourceModelNode = GetModelSourceNode(args.ActionItem.Model);
			if(sourceModelNode != null)
				return ModelEditorHelper.GetModelNodePath(sourceModelNode);
			string parentPath;
			string suffix = ChoiceActionItemSubLevelKey;
			if(args.Action.Id == "ShowNavigationItem") {
				suffix = @"\Items\";
				parentPath = "NavigationItems" + suffix;
			}
			else {
				parentPath = ActionKeyPrefix + args.Action.Model.Id + suffix;
			}
			string itemActionPath = args.ActionItem.Id;
			ChoiceActionItem item = args.ActionItem;
			// Each pass prepends the current item's parent Id and the suffix, climbing until the
			// root item is reached.
			while(item != null) {
				if(item.ParentItem != null)
					itemActionPath = item.ParentItem.Id + suffix + itemActionPath;
				item = item.ParentItem;
			}
			return parentPath + itemActionPath; ;
		}
		/// <summary>
		/// Unwraps a cached wrapper to its ModelNode; any other non-ModelNode implementation gives
		/// null.
		/// </summary>
		private ModelNode GetModelSourceNode(IModelNode hypotheticalNode) {
			if(hypotheticalNode is IModelNodeInternalCached)
				return (ModelNode)((IModelNodeInternalCached)hypotheticalNode).ModelNodeInternal;
			return hypotheticalNode as ModelNode;
		}
	}
}
