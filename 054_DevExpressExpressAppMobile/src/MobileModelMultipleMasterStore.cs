/*
 * Keeps the multiple-master store dictionary in a value manager slot under a fixed name instead of
 * in a field. The MasterStore getter creates the dictionary lazily on first read.
 * RemoveMasterStore sets the slot to null, so the next read starts with a new empty dictionary.
 */
using System.Collections.Generic;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Mobile {
    public class MobileModelMultipleMasterStore : ModelMultipleMasterStore {
        private const string StoreName = "MobileModelMultipleMasterStore";
        public static void RemoveMasterStore() {
            IValueManager<Dictionary<ModelNode, ModelMultipleMasterStoreItem>> manager = ValueManager.GetValueManager<Dictionary<ModelNode, ModelMultipleMasterStoreItem>>(StoreName);
            manager.Value = null;
        }
        protected override Dictionary<ModelNode, ModelMultipleMasterStoreItem> MasterStore {
            get {
                IValueManager<Dictionary<ModelNode, ModelMultipleMasterStoreItem>> manager = ValueManager.GetValueManager<Dictionary<ModelNode, ModelMultipleMasterStoreItem>>(StoreName);
                Dictionary<ModelNode, ModelMultipleMasterStoreItem> result = manager.Value;
                // Every read through this slot returns the same dictionary until RemoveMasterStore
                // clears it.
                if (result == null) {
                    result = new Dictionary<ModelNode, ModelMultipleMasterStoreItem>();
                    manager.Value = result;
                }
                return result;
            }
        }
    }
}
