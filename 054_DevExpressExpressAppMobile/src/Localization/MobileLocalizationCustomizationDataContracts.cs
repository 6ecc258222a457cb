/*
 * Event argument types for the localization customization event. Each one carries the name of the
 * property being localized and a settable value that starts as the default text; handlers
 * overwrite that value to change what is shown. Derived types add the context a handler needs to
 * identify the value: an action, a choice action item, an enum type and value, a model node, or a
 * group path with an item name. Deriving from HandledEventArgs also gives each type a Handled
 * flag.
 */
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using System;
using System.ComponentModel;
using DevExpress.ExpressApp.Model.DomainLogics;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DC;
namespace DevExpress.ExpressApp.Mobile.Localization {
	public class LocalizeValueEventArgs : HandledEventArgs {
		private string localizedPropertyName;
		private string localizedValue;
		/// <summary>
		/// The constructor is protected internal, so code outside the assembly can only create the
		/// derived types.
		/// </summary>
		protected internal LocalizeValueEventArgs(string localizedPropertyName, string localizedValue)
			: base() {
			this.localizedPropertyName = localizedPropertyName;
			this.localizedValue = localizedValue;
		}
		public string LocalizedPropertyName {
			get { return localizedPropertyName; }
		}
		/// <summary>
		/// Starts as the value given to the constructor; handlers set it to the text that should be
		/// used.
		/// </summary>
		public string LocalizedValue {
			get { return localizedValue; }
			set { localizedValue = value; }
		}
	}
	public class LocalizeActionPropertyEventArgs : LocalizeValueEventArgs {
		ActionBase action;
		public LocalizeActionPropertyEventArgs(String localizedPropertyName, string localizedValue, ActionBase action) : base(localizedPropertyName, localizedValue) {
			this.action = action;
		}
		public ActionBase Action { get { return action; } }
	}
	public class LocalizeChoiceActionItemPropertyEventArgs : LocalizeActionPropertyEventArgs {
		ChoiceActionItem actionItem;
		public LocalizeChoiceActionItemPropertyEventArgs(String localizedPropertyName, string localizedValue, ActionBase action, ChoiceActionItem actionItem) : base(localizedPropertyName, localizedValue, action) {
			this.actionItem = actionItem;
		}
		public ChoiceActionItem ActionItem { get { return actionItem; } }
	}
	public class LocalizeEnumValueEventArgs : LocalizeValueEventArgs {
		Type enumType;
		object localizedEnumValue;
		/// <summary>
		/// Passes an empty property name; EnumType and LocalizedEnumValue identify what is being
		/// localized.
		/// </summary>
		public LocalizeEnumValueEventArgs(Type enumType, object localizedEnumValue, string localizedValue) : base("", localizedValue) {
			this.enumType = enumType;
			this.localizedEnumValue = localizedEnumValue;
		}
		public Type EnumType { get { return enumType; } }
		public object LocalizedEnumValue { get { return localizedEnumValue; } }
	}
	public class LocalizeModelValueEventArgs : LocalizeValueEventArgs {
		ModelNode node;
		/// <summary>
		/// Here the second argument is the default caption, which handlers may replace through
		/// LocalizedValue.
		/// </summary>
		public LocalizeModelValueEventArgs(string localizedPropertyName, string defaultValue, ModelNode node)
			: base(localizedPropertyName, defaultValue) {
			this.node = node;
		}
		public ModelNode Node {
			get { return node; }
		}
	}
	public class LocalizeModelValueByPathEventArgs : LocalizeValueEventArgs {
		private string groupPath;
		private string itemName;
		public LocalizeModelValueByPathEventArgs(string groupPath, string itemName, string localizedPropertyName, string localizedValue)
			: base(localizedPropertyName, localizedValue) {
			this.groupPath = groupPath;
			this.itemName = itemName;
		}
		public string GroupPath {
			get { return groupPath; }
		}
		public string ItemName {
			get { return itemName; }
		}
	}
}
