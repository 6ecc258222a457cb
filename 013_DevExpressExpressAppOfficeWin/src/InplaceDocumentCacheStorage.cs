/*
 * Builds, once per instance, a lookup from a data type to the mail-merge records that target it,
 * and then serves those lists. EnsureCache loads the objects of the given mail-merge type through
 * a temporary object space, sorted by Name, and groups them by their DataType. GetData reads these
 * groups and returns an empty array for a type that has none. Until EnsureCache has run, GetData
 * finds nothing.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;
using DevExpress.Xpo.DB;

namespace DevExpress.ExpressApp.Office.Win {
    public class InplaceDocumentCacheStorage {
        private Dictionary<Type, List<MailMergeDataInfo>> inplaceCache = new Dictionary<Type, List<MailMergeDataInfo>>();
        /// <summary>
        /// A shared empty result, so GetData never returns null for an unknown type.
        /// </summary>
        private MailMergeDataInfo[] emptyData = new MailMergeDataInfo[0];
        /// <summary>
        /// Set after the first successful load; later EnsureCache calls do nothing, even with a
        /// different mail-merge type or handler.
        /// </summary>
        private bool isCompleteCache = false;

        public virtual IEnumerable<MailMergeDataInfo> GetData(Type dataType) {
            Guard.ArgumentNotNull(dataType, "dataType");
            List<MailMergeDataInfo> result;
            if(!inplaceCache.TryGetValue(dataType, out result)) {
                return emptyData;
            }
            // The cached list is returned itself, not a copy.
            return result;
        }
        public virtual void EnsureCache(Type mailMergeDataType, Func<IObjectSpace> createObjectSpaceHandler) {
            if(!isCompleteCache ) {
                using(IObjectSpace objectSpace = createObjectSpaceHandler()) {
                    // Null criteria selects all objects of the type; sorting by Name ascending
                    // fixes the order of the entries within each group.
                    IList objects = objectSpace.GetObjects(mailMergeDataType, null, new DevExpress.Xpo.SortProperty[] { new DevExpress.Xpo.SortProperty("Name", SortingDirection.Ascending) }, false);
                    foreach(IRichTextMailMergeData data in objects) {
                        // Records without a DataType are left out of the cache.
                        if(data.DataType != null) {
                            List<MailMergeDataInfo> infos;
                            if(!inplaceCache.TryGetValue(data.DataType, out infos)) {
                                infos = new List<MailMergeDataInfo>();
                                inplaceCache[data.DataType] = infos;
                            }
                            ISupportAdditionalMailMergeInfo supportInfo = data as ISupportAdditionalMailMergeInfo;
                            object additionalInfo = null;
                            if(supportInfo != null) {
                                additionalInfo = supportInfo.GetAdditionalMailMergeInfo();
                            }
                            // Each entry keeps the record's key, its Name as display text, and
                            // extra info when the record implements
                            // ISupportAdditionalMailMergeInfo.
                            infos.Add(new MailMergeDataInfo(objectSpace.GetKeyValue(data), data.Name, additionalInfo));
                        }
                    }
                }
                // Reached only when the load finishes without an exception, so a failed load is
                // tried again on the next call.
                isCompleteCache = true;
            }
        }
    }
}
