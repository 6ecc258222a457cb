/*
 * Base classes that group render items into categories keyed by an integer, each backed by a
 * result collection created on first use. A category collection also builds its list of categories
 * on first access. GenerateItems feeds items into each category's result collection, either from
 * an AppointmentControl or, for common categories, without one. GenerateScript then writes
 * SetRenderItems and SetRenderItemsCheckSums calls from those collections. On callback,
 * AppendCallbackResult and AppendCheckSumsCallbackResult add only categories whose checksum
 * differs from the client's. DefaultColorsRenderItemsCategoryBase fills its items from storage
 * colors rather than from any control.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxScheduler.Internal {
    public abstract class RenderItemsCategoryCollectionBase<TRenderItemsCategory> : IRenderItemsCategoryCollection
        where TRenderItemsCategory : IRenderItemsCategory {
        List<TRenderItemsCategory> renderItemsCategoryCollection;

        protected abstract List<TRenderItemsCategory> CreateRenderItemsCategoryCollection();

        /// <summary>
        /// The list comes from CreateRenderItemsCategoryCollection on first access and is reused
        /// afterwards, so items generated earlier stay in the same category objects.
        /// </summary>
        protected List<TRenderItemsCategory> RenderItemsCategoryCollection {
            get {
                if (renderItemsCategoryCollection == null)
                    renderItemsCategoryCollection = CreateRenderItemsCategoryCollection();
                return renderItemsCategoryCollection;
            }
        }

        #region Callback
        /// <summary>
        /// checkSums must not be null, and it is keyed by the category key as a string. A missing
        /// key gives null and so sends the category. Hashtable.Add throws if two categories
        /// appended into the same callbackResult share a key.
        /// </summary>
        public void AppendCallbackResult(Hashtable callbackResult, Hashtable checkSums) {
            foreach(TRenderItemsCategory category in RenderItemsCategoryCollection) {
                string categoryKey = category.CategoryKey.ToString();
                string checkSum = category.GetItemsCheckSum();
                string clientCheckSum = (string)checkSums[categoryKey];
                if (!String.Equals(checkSum, clientCheckSum))
                    callbackResult.Add(categoryKey, category.GetItemsRenderResult());
            }
        }
        /// <summary>
        /// The comparison matches AppendCallbackResult, but this adds the new checksum instead of
        /// the items, so the two results list the same category keys.
        /// </summary>
        public void AppendCheckSumsCallbackResult(Hashtable callbackResult, Hashtable checkSums) {
            foreach (TRenderItemsCategory category in RenderItemsCategoryCollection) {
                string categoryKey = category.CategoryKey.ToString();
                string checkSum = category.GetItemsCheckSum();
                string clientCheckSum = (string)checkSums[categoryKey];
                if (!String.Equals(checkSum, clientCheckSum))
                    callbackResult.Add(categoryKey, checkSum);
            }
        }
        #endregion
        #region Client Render
        public void GenerateScript(StringBuilder sb, string localVarName) {
            GenerateAddItemsScript(sb, localVarName);
            GenerateHashSumsScript(sb, localVarName);
        }
        /// <summary>
        /// The table is keyed by the integer CategoryKey, while callback tables use string keys.
        /// Duplicate keys make Hashtable.Add throw. When the collection has no categories, no call
        /// is written.
        /// </summary>
        void GenerateAddItemsScript(StringBuilder sb, string localVarName) {
            Hashtable itemsTable = new Hashtable();
            foreach (TRenderItemsCategory category in RenderItemsCategoryCollection) {
                ICollection itemsRenderResult = category.GetItemsRenderResult();
                itemsTable.Add(category.CategoryKey, itemsRenderResult);
            }
            if (itemsTable.Count > 0)
                sb.AppendFormat("{0}.SetRenderItems({1});\n", localVarName, HtmlConvertor.ToJSON(itemsTable));
        }
        void GenerateHashSumsScript(StringBuilder sb, string localVarName) {
            // An empty dictionary is passed as prevSums, so every category's checksum is included
            // in the initial script.
            string itemsHashSums = GetHashSumsJson(new Dictionary<int, string>());
            if (itemsHashSums.Length > 0)
                sb.AppendFormat("{0}.SetRenderItemsCheckSums({1});\n", localVarName, itemsHashSums);
        }
        string GetHashSumsJson(IDictionary<int, string> prevSums) {
            Dictionary<int, string> hashSums = new Dictionary<int, string>();
            foreach (TRenderItemsCategory category in RenderItemsCategoryCollection) {
                string sum = category.GetItemsCheckSum();
                int key = category.CategoryKey;
                // A category is left out only when prevSums already holds the same checksum for
                // its key.
                if (!(prevSums.ContainsKey(key) && String.Equals(prevSums[key], sum)))
                    hashSums.Add(key, sum); 
            }
            return HtmlConvertor.ToJSON(hashSums);
        }
        #endregion
    }
    /// <summary>
    /// A category creates its result collection on first use and forwards checksum and
    /// render-result requests to it.
    /// </summary>
    internal abstract class RenderItemsCategoryBase<TItem, TRenderItemsCollection> : IRenderItemsCategory
        where TRenderItemsCollection : IRenderResultCollection<TItem> {
        TRenderItemsCollection renderResultCollection;

        public abstract int CategoryKey { get; }

        protected abstract TRenderItemsCollection CreateRenderResultCollection();

        protected virtual TRenderItemsCollection RenderResultCollection {
            get {
                if (renderResultCollection == null)
                    renderResultCollection = CreateRenderResultCollection();
                return renderResultCollection;
            }
        }
        #region IRenderItemsCategory Members
        public string GetItemsCheckSum() {
            return RenderResultCollection.GetItemsCheckSum();
        }
        public ICollection GetItemsRenderResult() {
            return RenderResultCollection.GetItemsRenderResult();
        }
        #endregion
    }
    /// <summary>
    /// GetItemsKeys and GenerateItems both take the control's items from GetRenderItems. They go to
    /// the same result collection, one to look keys up and one to add the items.
    /// </summary>
    internal abstract class AppointmentRenderItemsCategoryBase<TItem> :
        RenderItemsCategoryBase<TItem, IAppointmentItemsRenderResultCollection<TItem>>, IAppointmentRenderItemsCategory    {
        protected abstract IList<TItem> GetRenderItems(AppointmentControl control);

        #region IAppointmentRenderItemsCategory Members
        public virtual List<int> GetItemsKeys(AppointmentControl control) {
            IList<TItem> itemsKeys = GetRenderItems(control);
            return RenderResultCollection.GetItemsKeys(itemsKeys);
        }

        public virtual void GenerateItems(AppointmentControl control) {
            IList<TItem> itemsKeys = GetRenderItems(control);
            RenderResultCollection.AddItems(itemsKeys);
        }
        #endregion
    }
    internal abstract class CommonRenderItemsCategoryBase<TItem>: RenderItemsCategoryBase< TItem, IRenderResultCollection<TItem> >, ICommonRenderItemsCategory {
        #region ICommonRenderItemsCategory Members

        /// <summary>
        /// By default this is a no-op; subclasses override it when their items do not depend on an
        /// appointment control.
        /// </summary>
        public virtual void GenerateItems() { }

        #endregion
    }
    internal abstract class AppointmentRenderItemsCategoryCollectionBase :
        RenderItemsCategoryCollectionBase<IAppointmentRenderItemsCategory>, IAppointmentRenderItemsCategoryCollection {
        #region IAppointmentRenderItemsCategoryCollection Members
        public void GenerateItems(AppointmentControl aptControl) {
            RenderItemsCategoryCollection.ForEach(category => category.GenerateItems(aptControl));
        }
        /// <summary>
        /// Keys from all categories are joined in category-list order. For example, categories
        /// returning [1, 2] and [5] give [1, 2, 5].
        /// </summary>
        public List<int> GetItemsKeys(AppointmentControl aptControl) {
            return Enumerable.ToList(
                Enumerable.SelectMany(RenderItemsCategoryCollection, category => category.GetItemsKeys(aptControl))
            );
        }
        #endregion
    }
    internal abstract class DefaultRenderItemsCategoryCollectionBase :
        RenderItemsCategoryCollectionBase<ICommonRenderItemsCategory>, IDefaultRenderItemsCategoryCollection {
        #region IDefaultRenderItemsCategoryCollection Members

        public void GenerateItems() {
            // GenerateItems is called once per category, with no appointment control.
            RenderItemsCategoryCollection.ForEach(category => category.GenerateItems());
        }

        #endregion
    }
    /// <summary>
    /// The items are colors, and the result collection is a DefaultColorsRenderResultCollection.
    /// </summary>
    internal abstract class DefaultColorsRenderItemsCategoryBase : CommonRenderItemsCategoryBase<System.Drawing.Color> {
        protected ASPxSchedulerStorage Storage { get; private set; }

        protected DefaultColorsRenderItemsCategoryBase(ASPxSchedulerStorage storage) {
            this.Storage = storage;
        }
        #region CreateRenderResultCollection
        protected override IRenderResultCollection<System.Drawing.Color> CreateRenderResultCollection() {
            return new DefaultColorsRenderResultCollection();
        }
        #endregion
        #region GenerateItems
        /// <summary>
        /// This replaces the empty base version and adds the colors returned by GetRenderItems.
        /// </summary>
        public override void GenerateItems() {
            IList<System.Drawing.Color> colorItems = GetRenderItems();
            RenderResultCollection.AddItems(colorItems);
        }
        protected abstract IList<System.Drawing.Color> GetRenderItems();
        #endregion
    }
}
