/*
 * Records property values of persistent objects in a list of dictionaries and can replay them onto
 * objects in an object space. Each dictionary holds the type's full name, the key value and the
 * stored members. StorePropertyValue fills the list, GetState and SetState exchange it, and
 * RestoreObjectsState loads each recorded object by key, assigns the stored values and marks
 * changed objects as modified. A reference is stored as the referenced object's key, with its own
 * entry that records its type.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Mobile.Services;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Utils;
using DevExpress.Xpo;
using DevExpress.Xpo.Helpers;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Localization;

namespace DevExpress.ExpressApp.Mobile {
	public class ObjectsStateManager : IObjectsStateManager {
		/// <summary>
		/// One dictionary per object, found by a linear scan on type name and key.
		/// </summary>
		IList<IDictionary<string, object>> store = new List<IDictionary<string, object>>();

		/// <summary>
		/// Key stored for new objects in place of a real key. Every new object of one type
		/// therefore shares a single dictionary.
		/// </summary>
		public const string NewObjectKeyMarker = "_!NewObjectKey!_";
		public const string ObjectTypeKey = "!ObjectType!";

		IDictionary<string, object> CreateObjectStore(string keyMemberName, object keyValue, Type objType) {
			IDictionary<string, object> store = new Dictionary<string, object>();
			FillObjectStore(store, keyMemberName, keyValue, objType);
			this.store.Add(store);
			return store;
		}
		/// <summary>
		/// Type names are stored as strings and turned back into Type through the JSON helper.
		/// </summary>
		Type DeserializeType(object typeName) {
			return (Type)JsonSerializationHelper.ConvertTo(typeName, typeof(Type));
		}
		object DeserializeValue(object sourceValue, IMemberInfo memberInfo) {
			return JsonSerializationHelper.ConvertTo(sourceValue, memberInfo.MemberType);
		}
		void FillObjectStore(IDictionary<string, object> objectStore, string keyMemberName, object objKey, Type objType) {
			objectStore[ObjectTypeKey] = objType.FullName;
			objectStore[keyMemberName] = objKey;
		}
		/// <summary>
		/// Exact-type match: both the stored full name and the key must be equal. Returns the first
		/// match or null.
		/// </summary>
		IDictionary<string, object> FindObjectStore(string keyMemberName, object keyValue, Type objType) {
			IDictionary<string, object> store = null;
			string objTypeName = objType.FullName;
			foreach(IDictionary<string, object> item in this.store) {
				if(object.Equals(item[ObjectTypeKey], objTypeName) && object.Equals(item[keyMemberName], keyValue)) {
					store = item;
					break;
				}
			}
			return store;
		}
		/// <summary>
		/// Used when a reference member is declared as a base type. It matches any stored type
		/// assignable to that declared type that has the same key.
		/// </summary>
		IDictionary<string, object> FindDerivedObjectStore(string keyMemberName, object keyValue, Type declaredType) {
			foreach(IDictionary<string, object> item in this.store) {
				if(declaredType.IsAssignableFrom(DeserializeType(item[ObjectTypeKey])) && object.Equals(item[keyMemberName], keyValue)) {
					return item;
				}
			}
			return null;
		}
		/// <summary>
		/// Throws InvalidOperationException when a stored member name does not exist on the type.
		/// </summary>
		IMemberInfo GetMemberInfo(string propertyName, ITypeInfo loadedObjectTypeInfo) {
			IMemberInfo memberInfo = loadedObjectTypeInfo.FindMember(propertyName);
			if(memberInfo == null) {
				throw new InvalidOperationException(ExceptionLocalizerTemplate<SystemExceptionResourceLocalizer, ExceptionId>.GetExceptionMessage(
ExceptionId.UnableToPerformTheRequestedOperationEntityMemberIsMissed, propertyName, loadedObjectTypeInfo.Type.FullName));
			}
			return memberInfo;
		}
		IDictionary<string, object> GetObjectStore(string keyMemberName, object keyValue, Type objType) {
			IDictionary<string, object> result = FindObjectStore(keyMemberName, keyValue, objType);
			if(result == null) {
				result = CreateObjectStore(keyMemberName, keyValue, objType);
			}
			return result;
		}
		object LoadObject(IDictionary<string, object> objectPreviousStateData, IObjectSpace os) {
			ITypeInfo loadedObjectTypeInfo;
			return LoadObject(objectPreviousStateData, os, null, out loadedObjectTypeInfo);
		}
		/// <summary>
		/// The marker key gives back the passed new object if its type is the exact stored type,
		/// and null otherwise. Any other key is converted to the key member's type and loaded with
		/// GetObjectByKey.
		/// </summary>
		object LoadObject(IDictionary<string, object> objectPreviousStateData, IObjectSpace os, object possibleNewObjToRestoreState, out ITypeInfo loadedObjectTypeInfo) {
			Type targetObjType = DeserializeType(objectPreviousStateData[ObjectTypeKey]);
			loadedObjectTypeInfo = XafTypesInfo.Instance.FindTypeInfo(targetObjType);
			IMemberInfo keyMemberInfo = loadedObjectTypeInfo.KeyMember;
			object keyValue = objectPreviousStateData[keyMemberInfo.Name];
			if(possibleNewObjToRestoreState != null && object.Equals(keyValue, NewObjectKeyMarker)) {
				if(targetObjType == possibleNewObjToRestoreState.GetType()) {
					return possibleNewObjToRestoreState;
				}
			}
			else if(!object.Equals(keyValue, NewObjectKeyMarker)) {
				object key = DeserializeValue(keyValue, keyMemberInfo);
				return os.GetObjectByKey(targetObjType, key);
			}
			return null;
		}
		/// <summary>
		/// Checks for a change only until the first difference is found. The setter always runs.
		/// </summary>
		protected virtual void RestoreValue(IMemberInfo memberInfo, object targetObject, object newValue, ref bool isObjectChanged) {
			if(!isObjectChanged) {
				object currentValue = memberInfo.GetValue(targetObject);
				isObjectChanged = !object.Equals(currentValue, newValue);
			}
			memberInfo.SetValue(targetObject, newValue);
		}

		void RestoreObjectsStateCore(IObjectSpace os, List<object> changedObjects, object newObject) {
			ITypeInfo targetObjectTypeInfo;
			foreach (IDictionary<string, object> objectDictionary in store) {
				object targetObject = LoadObject(objectDictionary, os, newObject, out targetObjectTypeInfo);
				RestoreObjectState(targetObject, targetObjectTypeInfo, os, objectDictionary, changedObjects);
			}
		}

		/// <summary>
		/// Skips the type entry and the key entry. For a non-null reference member, the stored
		/// value is the child's key, and the child is looked up by exact type first, then by
		/// derived type. Other values are converted to the member type before they are assigned.
		/// </summary>
		void RestoreObjectState(object targetObject, ITypeInfo targetObjectTypeInfo, IObjectSpace os, IDictionary<string, object> objectPreviousStateData, List<object> changedObjects) {
			if(targetObject == null) {
				return;
			}
			bool isObjectChanged = false;
			foreach(KeyValuePair<string, object> keyValue in objectPreviousStateData) {
				if(keyValue.Key == ObjectTypeKey || keyValue.Key == targetObjectTypeInfo.KeyMember.Name) {
					continue;
				}
				IMemberInfo memberInfo = GetMemberInfo(keyValue.Key, targetObjectTypeInfo);
				if(keyValue.Value != null && typeof(IXPSimpleObject).IsAssignableFrom(memberInfo.MemberType)) {
					IMemberInfo keyMemberInfo = memberInfo.MemberTypeInfo.KeyMember;
					IDictionary<string, object> childObjectPreviousStateData = FindObjectStore(keyMemberInfo.Name, keyValue.Value, memberInfo.MemberType) ?? FindDerivedObjectStore(keyMemberInfo.Name, keyValue.Value, memberInfo.MemberType);
					object childObject = LoadObject(childObjectPreviousStateData, os);
					RestoreValue(memberInfo, targetObject, childObject, ref isObjectChanged);
				}
				else {
					RestoreValue(memberInfo, targetObject, DeserializeValue(keyValue.Value, memberInfo), ref isObjectChanged);
				}
			}
			// Collected so the caller can mark the object modified after the session state is
			// restored.
			if(isObjectChanged) {
				changedObjects.Add(targetObject);
			}
		}

		/// <summary>
		/// Writes one value into the object's dictionary and creates that dictionary if needed.
		/// Guard rejects types without a key member.
		/// </summary>
		void StorePropertyVale(object targetObject, ITypeInfo targetObjectTypeInfo, string propertyName, object propertyValue, bool isNewObject) {
			object actualKeyValue;
			IMemberInfo keyMemberInfo = targetObjectTypeInfo.KeyMember;
			Guard.ArgumentNotNull(keyMemberInfo, String.Format("The key member {0} is null for the type {1}", targetObjectTypeInfo.KeyMember != null ? targetObjectTypeInfo.KeyMember.Name : "'null'", targetObjectTypeInfo.Type.ToString()));
			if(!isNewObject) {
				actualKeyValue = keyMemberInfo.GetValue(targetObject);
			} else {
				actualKeyValue = NewObjectKeyMarker;
			}

			IDictionary<string, object> objectStore = GetObjectStore(keyMemberInfo.Name, actualKeyValue, targetObjectTypeInfo.Type);
			objectStore[propertyName] = propertyValue;
		}

		#region IObjectsStateManager Members
		internal IDictionary<string, object> FindObjectStore(Object obj, bool isNewObj = false) {
			ITypeInfo objTypeInfo = XafTypesInfo.Instance.FindTypeInfo(obj.GetType());
			// Non-persistent objects have no dictionary and yield null.
			if(objTypeInfo.IsPersistent) {
				IMemberInfo keyMemberInfo = objTypeInfo.KeyMember;
				object actualKeyValue = isNewObj ? NewObjectKeyMarker : keyMemberInfo.GetValue(obj);
				return FindObjectStore(keyMemberInfo.Name, actualKeyValue, objTypeInfo.Type);
			}
			return null;
		}
		/// <summary>
		/// Empties an existing object's dictionary but puts back its type and key. The entry stays
		/// in the list and can still be found.
		/// </summary>
		void IObjectsStateManager.ClearObjectState(Object targetObject) {
			IDictionary<string, object> state = FindObjectStore(targetObject, false);
			if(state != null) {
				state.Clear();
				ITypeInfo targetObjectTypeInfo = XafTypesInfo.Instance.FindTypeInfo(targetObject.GetType());
				IMemberInfo keyMemberInfo = targetObjectTypeInfo.KeyMember;
				object actualKeyValue = keyMemberInfo.GetValue(targetObject);
				FillObjectStore(state, keyMemberInfo.Name, actualKeyValue, targetObjectTypeInfo.Type);
			}
		}
		void IObjectsStateManager.ClearState() {
			store.Clear();
		}
		/// <summary>
		/// Only XPO object spaces are handled, and others are left untouched. Values are applied
		/// inside the ReloadChanged session state, and the finally block marks every collected
		/// object as modified, even if the restore threw partway.
		/// </summary>
		void IObjectsStateManager.RestoreObjectsState(IObjectSpace os, object newObject) {
			XPObjectSpace xpoObjectSpace = os as XPObjectSpace;
			if(xpoObjectSpace != null) {
				Session session = xpoObjectSpace.Session;
				List<object> changedObjects = new List<object>();
				try {
					SessionStateStack.Enter(session, SessionState.ReloadChanged);
					RestoreObjectsStateCore(os, changedObjects, newObject);
				}
				finally {
					SessionStateStack.Leave(session, SessionState.ReloadChanged);
					for (int i = 0; i < changedObjects.Count; i++) {
						os.SetModified(changedObjects[i]);
					}
				}
			}
		}
		/// <summary>
		/// Replaces the whole list, and null leaves it empty. Each item must be an
		/// IDictionary&lt;string, object&gt;; otherwise the cast throws.
		/// </summary>
		void IObjectsStateManager.SetState(IList<object> objectsState) {
			store.Clear();
			if(objectsState != null) {
				foreach(object item in objectsState) {
					store.Add((IDictionary<string, object>)item);
				}
			}
		}
		/// <summary>
		/// Ignores empty names, non-persistent types and members that are missing or read-only. A
		/// new target object throws unless saveDataForNewObject is true.
		/// </summary>
		void IObjectsStateManager.StorePropertyValue(object targetObject, string propertyName, IObjectSpace os, bool saveDataForNewObject) {
			if(String.IsNullOrEmpty(propertyName)) { return; }
			bool isNewObject = os.IsNewObject(targetObject);
			if(!saveDataForNewObject && isNewObject) {
				throw new InvalidOperationException("Cannot save the new object state because the 'saveDataForNewObject' parameter is not set to 'true'.");
			}
			ITypeInfo targetObjectTypeInfo = XafTypesInfo.Instance.FindTypeInfo(targetObject.GetType());
			if(targetObjectTypeInfo.IsPersistent) {
				IMemberInfo memberInfo = targetObjectTypeInfo.FindMember(propertyName);
				if(memberInfo != null && !memberInfo.IsReadOnly) {
					object propertyValue = memberInfo.GetValue(targetObject);
					// A reference to an unsaved object is not stored at all. For a saved
					// referenced object, say a customer with key 5, an entry for that customer is
					// ensured and 5 is stored under the property name.
					if(propertyValue != null && typeof(IXPSimpleObject).IsAssignableFrom(memberInfo.MemberType)) {
						if(!os.IsNewObject(propertyValue)) {
							IMemberInfo keyMemberInfo = memberInfo.MemberTypeInfo.KeyMember;
							object actualKeyValue = keyMemberInfo.GetValue(propertyValue);
							GetObjectStore(keyMemberInfo.Name, actualKeyValue, propertyValue.GetType());
							StorePropertyVale(targetObject, targetObjectTypeInfo, propertyName, actualKeyValue, isNewObject);
						}
					}
					else {
						StorePropertyVale(targetObject, targetObjectTypeInfo, propertyName, propertyValue, isNewObject);
					}
				}
			}
		}
		/// <summary>
		/// Returns the live list, so changes the caller makes affect this manager.
		/// </summary>
		IList<IDictionary<string, object>> IObjectsStateManager.GetState() {
			return store;
		}

		#endregion
	}
}
