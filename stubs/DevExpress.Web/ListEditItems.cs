// Stand-in for the web-controls library's list-editor items and their collection (text, value, image; found by text or value), written from the callers in fragments 004 and 053.
using System;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>An item of a list editor: its text, value and image.</summary>
    public class ListEditItemBase : CollectionItem {
        public ListEditItemBase() { }
        public ListEditItemBase(string text, object value) { Text = text; Value = value; }
        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public object Value { get { return GetObjectProperty("Value", null); } set { SetObjectProperty("Value", null, value); } }
        public string ImageUrl { get { return GetStringProperty("ImageUrl", string.Empty); } set { SetStringProperty("ImageUrl", string.Empty, value); } }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            ListEditItemBase item = source as ListEditItemBase;
            if(item == null) return;
            Text = item.Text; Value = item.Value; ImageUrl = item.ImageUrl;
        }
        protected override string GetDisplayText() { return string.IsNullOrEmpty(Text) ? base.GetDisplayText() : Text; }
    }
    /// <summary>An item of a list editor (a combo box, list box or radio button list).</summary>
    public partial class ListEditItem : ListEditItemBase {
        public ListEditItem() { }
        public ListEditItem(string text) : base(text, text) { }
        public ListEditItem(string text, object value) : base(text, value) { }
        /// <summary>A copy of the item.</summary>
        protected internal virtual ListEditItem Clone() {
            ListEditItem item = new ListEditItem();
            item.Assign(this);
            return item;
        }
    }
    /// <summary>The items of a list editor; the derived collection makes its own item type.</summary>
    public class ListEditItemCollection : Collection<ListEditItem> {
        public ListEditItemCollection() { }
        public ListEditItemCollection(IWebControlObject owner) : base(owner) { }
        protected virtual ListEditItemBase CreateItem() { return new ListEditItem(); }
        protected override Type GetKnownType() { return typeof(ListEditItem); }
        /// <summary>An empty collection of the same kind.</summary>
        protected internal virtual ListEditItemCollection CreateEmptyClone() { return new ListEditItemCollection(); }
        public new ListEditItem Add() {
            ListEditItem item = (ListEditItem)CreateItem();
            Add(item);
            return item;
        }
        public ListEditItem Add(string text) { return Add(text, text); }
        public ListEditItem Add(string text, object value) {
            ListEditItem item = (ListEditItem)CreateItem();
            item.Text = text;
            item.Value = value;
            Add(item);
            return item;
        }
        public virtual ListEditItemBase Add(string text, object value, string imageUrl) {
            ListEditItem item = Add(text, value);
            item.ImageUrl = imageUrl;
            return item;
        }
        public ListEditItem FindByText(string text) { return (ListEditItem)FindByTextInternal(text); }
        public ListEditItem FindByTextWithTrim(string text) { return (ListEditItem)FindByTextWithTrimInternal(text); }
        public ListEditItem FindByValue(object value) { return (ListEditItem)FindByValueInternal(value); }
        protected ListEditItemBase FindByTextInternal(string text) { return Find(i => i.Text == text); }
        protected ListEditItemBase FindByTextWithTrimInternal(string text) {
            string trimmed = text != null ? text.Trim() : null;
            return Find(i => (i.Text ?? string.Empty).Trim() == trimmed);
        }
        /// <summary>The first item whose value equals the given one (compared as text when the types differ).</summary>
        protected ListEditItemBase FindByValueInternal(object value) {
            return Find(i => Equals(i.Value, value) || (i.Value != null && value != null && i.Value.GetType() != value.GetType() && Convert.ToString(i.Value) == Convert.ToString(value)));
        }
    }
}
