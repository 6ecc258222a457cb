/*
 * Tells whether a choice collection offers more than one choice. Two or more items return true,
 * none returns false, and a single item recurses into its children.
 */
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Templates.ActionContainers;

namespace DevExpress.ExpressApp.Mobile.Templates.ActionContainers {
    public static class ChoiceActionItemCollectionExtensions {
        public static bool HasMoreThanOneItem(this ChoiceActionItemCollection itemCollection) {
            bool result = itemCollection.Count > 1;
            if(itemCollection.Count == 1) {
                result = HasMoreThanOneItem(itemCollection[0].Items);
            }
            return result;
        }
    }
}
