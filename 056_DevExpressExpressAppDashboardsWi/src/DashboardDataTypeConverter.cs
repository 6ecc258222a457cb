/*
 * Type converter that supplies the data types offered for a dashboard, taken from the keys of
 * DashboardsVisibleTypesProvider.GetTypesCaptions(), with non-persistent types allowed. When an
 * application model with a BO model exists, the list is narrowed to types that have a class node
 * there. Otherwise the unfiltered list is returned.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using System;
    using System.Collections.Generic;
    using DevExpress.ExpressApp.Utils;
    using DevExpress.Persistent.Base;

    public class DashboardDataTypeConverter : LocalizedClassInfoTypeConverter {
        public DashboardDataTypeConverter() {
            AllowAddNonPersistentObjects = true;
        }
        public override List<Type> GetSourceCollection(System.ComponentModel.ITypeDescriptorContext context) {
            List<Type> resultCollection = new List<Type>(DashboardsVisibleTypesProvider.GetTypesCaptions().Keys);
            if(CaptionHelper.ApplicationModel == null) {
                return resultCollection;
            }
            DevExpress.ExpressApp.Model.IModelBOModel bomodel = CaptionHelper.ApplicationModel.BOModel;
            if(bomodel == null) {
                return resultCollection;
            }
            List<Type> collectionWithInfo = new List<Type>();
            foreach(Type type in resultCollection) {
                // A null entry is kept as null instead of being looked up, since it has no
                // FullName.
                if(type == null) {
                    collectionWithInfo.Add(null);
                    continue;
                }
                DevExpress.ExpressApp.Model.IModelClass modelClass = bomodel[type.FullName];
                if(modelClass != null) {
                    collectionWithInfo.Add(type);
                }
            }
            return collectionWithInfo;
        }
    }
}
