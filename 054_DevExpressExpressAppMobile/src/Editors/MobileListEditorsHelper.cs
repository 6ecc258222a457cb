/*
 * Builds client-side data sources for mobile list views and applies list sorting to them.
 * CreateDataSource picks the store by collection kind: lookup property collections get a lookup
 * store linked to the type's global OData store, other property collections get their own OData
 * store at the given url, and any other collection reuses the global store.
 * CalculatePropertyDataSourceUrl produces the client binding for a property collection's url, and
 * AssignSort merges column and model sorting into one list.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Xpo;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Mobile.SystemModule;
using DevExpress.ExpressApp.Model;
using DevExpress.Persistent.Base;
using MobileModel = DevExpress.ExpressApp.Mobile.MobileModel;
using Platform = System.Globalization;
using PlatformPortable = System.ComponentModel; 

namespace DevExpress.ExpressApp.Mobile.Editors {
    public static class MobileListEditorsHelper {

        public const string ListViewDataSourceKey = "listViewDataSource";

        public static MobileModel.DataSource CreateDataSourceWithLookupDataStore(this CollectionSourceBase collectionSource, string sourceId, MobileApplication application, ViewModelManager viewModelManager, string url) {
            // The store id is the source id plus '_Store': source 'orders' gives store
            // 'orders_Store'.
            string lookupDataStoreId = sourceId + "_Store";
            var globalDataStore = application.DataStoreManager.CreateGlobalODataStore(collectionSource.ObjectTypeInfo);

            var lookupDataStoreModel = DataStoreManager.CreateODataStore<MobileModel.LookupDataStore>(lookupDataStoreId, collectionSource.ObjectTypeInfo, url);
            // The lookup store records the global store of the same object type as its main store.
            lookupDataStoreModel.MainStoreId = globalDataStore.Id;
            if(collectionSource is LookupEditPropertyCollectionSource) {
                var lookupCollectionSource = (LookupEditPropertyCollectionSource)collectionSource;
                lookupDataStoreModel.DataSourcePropertyIsNullMode = lookupCollectionSource.DataSourcePropertyIsNullMode;
                if(lookupCollectionSource.DataSourcePropertyIsNullMode == DataSourcePropertyIsNullMode.CustomCriteria) {
                    string lookupPropertyIsNullCriteria = lookupCollectionSource.DataSourcePropertyIsNullCriteria;
                    // The IsNull criteria string is parsed for the lookup's object type with the
                    // master object passed in, then bound for the client under the store id plus
                    // '_IsNullMode', for example 'orders_Store_IsNullMode'.
                    CriteriaWrapper clientCriteriaWrapper = new CriteriaWrapper(lookupCollectionSource.ObjectTypeInfo.Type, lookupPropertyIsNullCriteria, lookupCollectionSource.MasterObject);
                    lookupDataStoreModel.DataSourcePropertyIsNullCriteria = MobileFilterController.BindToCriteria(clientCriteriaWrapper.CriteriaOperator, lookupDataStoreId + "_IsNullMode", viewModelManager, collectionSource.ObjectTypeInfo.Type);
                }
            }
            var modelDataSource = viewModelManager.RegisterDataSource(sourceId, lookupDataStoreModel);
            return modelDataSource;
        }
        public static MobileModel.DataSource CreateDataSource(this CollectionSourceBase collectionSource, string sourceId, MobileApplication application, ViewModelManager viewModelManager, string url) {
            MobileModel.DataSource modelDataSource;
            if(collectionSource is PropertyCollectionSource) {
                string dataStoreId = sourceId + "_Store";

                if(collectionSource is LookupEditPropertyCollectionSource) {
                    return CreateDataSourceWithLookupDataStore(collectionSource, sourceId, application, viewModelManager, url);
                } else {
                    var dataStoreModel = DataStoreManager.CreateODataStore<MobileModel.ODataStore>(dataStoreId, collectionSource.ObjectTypeInfo, url);
                    modelDataSource = viewModelManager.RegisterDataSource(sourceId, dataStoreModel);
                }
            } else {
                MobileModel.DataStore globalDataStoreModel = application.DataStoreManager.CreateGlobalODataStore(collectionSource.ObjectTypeInfo);
                // Registered by the global store's id, so the url argument is not used in this
                // branch.
                modelDataSource = viewModelManager.RegisterDataSource(sourceId, globalDataStoreModel.Id);

            }
            return modelDataSource;
        }

        public static string CalculatePropertyDataSourceUrl(this PropertyCollectionSource collectionSource, ClientModelManager clientModelManager, string currentObjectParameter) {
            // Follows OData's deferred navigation link shape: parameter 'obj' and member path
            // 'Orders' give 'obj.Orders.__deferred.uri'.
            string proprtyPath = currentObjectParameter + "." + collectionSource.MemberInfo.GetPathString() + ".__deferred.uri";
            return clientModelManager.BindToModelCheckForNull(proprtyPath);
        }
        public static void AssignSort(MobileModel.DataSource modelDataSource, IModelListView model) {
            List<MobileModel.DataSourceSorting> sortingItems = new List<MobileModel.DataSourceSorting>();
            // Columns are visited in ascending SortIndex, so a sorted column with SortIndex -1
            // comes before one with SortIndex 0; a column with SortIndex of at least 0 but no sort
            // order is added as ascending.
            foreach(IModelColumn column in model.Columns.OrderBy(column => column.SortIndex)) {
                if(column.SortOrder != Data.ColumnSortOrder.None || column.SortIndex >= 0) {
                    sortingItems.Add(new MobileModel.DataSourceSorting() { Getter = column.FieldName, Desc = column.SortOrder == Data.ColumnSortOrder.Descending });
                }
            }
            foreach(IModelSortProperty sort in model.Sorting) {
                // Sorting entries only add properties not already present, so a column's sort wins
                // over a Sorting entry for the same field, and of repeated Sorting entries the
                // first is kept.
                var existedSorting = sortingItems.Find(item => item.Getter == sort.PropertyName);
                if(existedSorting == null) {
                    sortingItems.Add(new MobileModel.DataSourceSorting() { Getter = sort.PropertyName, Desc = sort.Direction == Xpo.DB.SortingDirection.Descending });
                }
            }
            // Replaces the data source's previous sort list rather than adding to it.
            modelDataSource.Sort = sortingItems;
        }
    }
}
