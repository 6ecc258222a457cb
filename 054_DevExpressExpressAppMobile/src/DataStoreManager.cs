/*
 * Builds and caches the OData store descriptions that the mobile client uses to reach server data,
 * one per store id. For a type, it first replaces the type with the entity class reported by any
 * XPO type info source. It then walks up to the topmost persistent base class to build a URL path,
 * and registers a global model property whose getter joins the client's ServiceUrl with that path.
 * Stores made through CreateGlobalODataStore stay in a dictionary keyed by id until Dispose clears
 * it and sets it to null.
 */
using System;
using System.Collections.Generic;
using System.Data.Services;
using System.Data.Services.Providers;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.Services;
using DevExpress.Persistent.Base;
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile
{
    public class DataStoreManager : IDisposable
    {
        MobileApplication application;
        /// <summary>
        /// Cache of created stores keyed by store id; it is null after Dispose, so no store may be
        /// created after that.
        /// </summary>
        Dictionary<string, DataStore> dataStores;
        public DataStoreManager(MobileApplication application)
        {
            this.application = application;
            dataStores = new Dictionary<string, DataStore>();
        }
        public Uri ServiceUrl { get; set; }
        public static string GetStoreId(Type typeInfo)
        {
            return typeInfo.FullName.ToClientIdentifier();
        }
        /// <summary>
        /// Each XPO type info source that knows the current type replaces it with its entity class.
        /// The replaced type is what the next source looks up, so a later source can map the result
        /// again.
        /// </summary>
        Type FindRealType(ITypeInfo typeInfo)
        {
            Type result = typeInfo.Type;
            foreach (IEntityStore store in ((TypesInfo)application.TypesInfo).EntityStores)
            {
                if (store is DC.Xpo.XpoTypeInfoSource)
                {
                    var info = (store as DC.Xpo.XpoTypeInfoSource).GetEntityClassInfo(result);
                    if (info != null)
                    {
                        result = info.ClassType;
                    }
                }
            }
            return result;
        }
        /// <summary>
        /// Example: real type C derives from B, which derives from A, and A's base type is not
        /// persistent. FindBase returns A, so the path becomes "&lt;id of A&gt;/&lt;id of C&gt;".
        /// When the real type is itself the top (FindBase returns it), the path is just its own id.
        /// </summary>
        public string GetPropertyUrl(ITypeInfo typeInfo)
        {
            Type realType = FindRealType(typeInfo);
            string propertyName = GetStoreId(realType);
            Type baseType = FindBase(realType);
            if (baseType != null && baseType != realType)
            {
                propertyName = GetStoreId(baseType) + "/" + propertyName;
            }
            ModelProperty urlProperty = application.GlobalModelManager.RegisterProperty("StoreUrl_" + propertyName);
            // The getter is client-side script text: "return $global.ServiceUrl + '/<path>'", so
            // the URL is resolved on the device from the global ServiceUrl value.
            urlProperty.Getter = string.Format("return {0}", "$global.ServiceUrl + '/" + propertyName + "'");
            return application.GlobalModelManager.BindToModel(urlProperty.Name);
        }
        /// <summary>
        /// Recurses while the direct base type has persistent type info, and returns the last type
        /// whose base is not persistent. A type with no persistent base returns itself.
        /// </summary>
        static Type FindBase(Type typeInfo)
        {
            if (typeInfo.BaseType != null && XafTypesInfo.Instance.FindTypeInfo(typeInfo.BaseType).IsPersistent)
            {
                return FindBase(typeInfo.BaseType);
            }
            else
            {
                return typeInfo;
            }
        }
        public DataStore CreateGlobalODataStore(ITypeInfo typeInfo)
        {
            // The id comes from the declared type, while the URL in GetPropertyUrl is built from
            // the real type found by FindRealType, so the two can differ.
            return CreateGlobalODataStore(DataStoreManager.GetStoreId(typeInfo.Type), typeInfo);
        }
        public DataStore CreateGlobalODataStore(string storeId, ITypeInfo typeInfo)
        {
            // A repeated id returns the cached store unchanged, even if a different typeInfo is
            // passed.
            if (dataStores.ContainsKey(storeId))
            {
                return dataStores[storeId];
            }
            else
            {
                ODataStore store = CreateODataStore<ODataStore>(storeId, typeInfo, GetPropertyUrl(typeInfo));
                // store.Id equals storeId because CreateODataStore assigns it, so lookups by the
                // same id hit this entry.
                this.dataStores.Add(store.Id, store);
                return store;
            }
        }
        /// <summary>
        /// Every store gets a JSON Content-Type header and an "odata.type" string field. Key and
        /// KeyType are set only when the type info has a key member.
        /// </summary>
        public static T CreateODataStore<T>(string storeId, ITypeInfo typeInfo, string url)
            where T : ODataStore, new()
        {
            T odataStore = new T();
            odataStore.Id = storeId;
            odataStore.Url = url;
            odataStore.Headers = new List<RequestHeader>() { new RequestHeader() { Name = "Content-Type", Value = "application/json" } };
            odataStore.Fields = new List<Field>() { new Field() { Name = "odata.type", Type = "string" } };
            T result = odataStore as T;
            var keyMember = typeInfo.KeyMember;
            if (keyMember != null)
            {
                result.Key = keyMember.Name;
                result.KeyType = keyMember.MemberType.Name;
            }
            return result;
        }
        public void Dispose()
        {
            if (dataStores != null)
            {
                dataStores.Clear();
                dataStores = null;
            }
        }
        public Dictionary<string, DataStore> DataStores
        {
            get { return dataStores; }
        }
    }
}
