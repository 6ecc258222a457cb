/*
 * Static helpers that answer which business classes dashboards may use. They work against one
 * application kept in a `ValueManager` slot, which `Initialize` fills only while it is still
 * empty. `IsTypeVisibleInDashboards` delegates to the current `VisibleInDashboardsIndicator`.
 * `GetTypesCaptions` reads the application model, so it must run after `Initialize` has stored an
 * application.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Model;
using DevExpress.Persistent.Base;

namespace DevExpress.ExpressApp.Dashboards {
    public static class DashboardsVisibleTypesProvider {
        public static XafApplication Application {
            get { return ValueManager.GetValueManager<XafApplication>("DashboardsVisibleTypesProvider_XafApplication").Value; }
            set { ValueManager.GetValueManager<XafApplication>("DashboardsVisibleTypesProvider_XafApplication").Value = value; }
        }
        public static void Initialize(XafApplication application) {
            if(Application == null) {
                Application = application;
            }
        }
        public static bool IsTypeVisibleInDashboards(ITypeInfo classInfo) {
            bool result = false;
            VisibleInDashboardsIndicator validInDashboardsIndicator = VisibleInDashboardsIndicator.Instance;
            if(validInDashboardsIndicator != null) {
                // The indicator may change `result` through the ref parameter; with no indicator
                // instance set, every type counts as not visible.
                validInDashboardsIndicator.GetIsVisibleInDashboards(classInfo, ref result);
            }
            return result;
        }
        public static Dictionary<Type, string> GetTypesCaptions() {
            Dictionary<Type, string> result = new Dictionary<Type, string>();
            IModelBOModel modelBO = Application.Model.BOModel;
            if(modelBO != null) {
                foreach(IModelClass modelClass in modelBO) {
                    IModelClassDashboardsVisibility modelClassDashboards = modelClass as IModelClassDashboardsVisibility;
                    // Classes are kept only if their model node exposes the dashboards visibility
                    // extension set to true and their type info resolves to a CLR type. Each entry
                    // is keyed by that type, with the model caption as its value.
                    if(modelClassDashboards != null && modelClassDashboards.IsVisibleInDashboards && modelClass.TypeInfo != null && modelClass.TypeInfo.Type != null) {
                        result[modelClass.TypeInfo.Type] = modelClass.Caption;
                    }
                }
            }
            return result;
        }
    }
}
