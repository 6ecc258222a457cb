/*
 * An immutable description of one mail-merge entry: its object key, its display name and optional
 * extra info, all set only through the constructors.
 */
namespace DevExpress.ExpressApp.Office.Win {
    public class MailMergeDataInfo {
        /// <summary>
        /// Leaves the additional info null.
        /// </summary>
        public MailMergeDataInfo(object objectId, string displayName) : this(objectId, displayName, null) { }
        public MailMergeDataInfo(object objectId, string displayName, object additionalMailMergeInfo) {
            ObjectId = objectId;
            DisplayName = displayName;
            AdditionalMailMergeInfo = additionalMailMergeInfo;
        }
        public object ObjectId { get; private set; }
        public string DisplayName { get; private set; }
        public object AdditionalMailMergeInfo { get; private set; }
    }
}
