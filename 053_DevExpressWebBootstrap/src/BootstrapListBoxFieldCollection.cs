/*
 * Typed collection of BootstrapListBoxField built on ListBoxColumnCollection. The CreateColumn
 * overrides make the base class create BootstrapListBoxField instances, so the `as` casts in the
 * Add overloads return the new field rather than null. The remaining typed members only forward to
 * the base methods.
 */
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    using DevExpress.Web.Internal;

    public class BootstrapListBoxFieldCollection : ListBoxColumnCollection {
        public BootstrapListBoxFieldCollection(IWebControlObject owner) : base(owner) { }
        /// <summary>
        /// A direct cast, so an item of another column type would throw here instead of returning
        /// null.
        /// </summary>
        public new BootstrapListBoxField this[int index] { get { return (BootstrapListBoxField)GetItem(index); } }
        public void Add(BootstrapListBoxField field) {
            base.Add(field);
        }
        public new BootstrapListBoxField Add() {
            return base.Add() as BootstrapListBoxField;
        }
        public new BootstrapListBoxField Add(string fieldName) {
            // Chains to the three-argument overload with an empty caption and Unit.Empty width.
            // For example, Add("Name") ends up calling base.Add("Name", "", Unit.Empty).
            return Add(fieldName, string.Empty);
        }
        public new BootstrapListBoxField Add(string fieldName, string caption) {
            return Add(fieldName, caption, Unit.Empty);
        }
        public new BootstrapListBoxField Add(string fieldName, string caption, Unit width) {
            return base.Add(fieldName, caption, width) as BootstrapListBoxField;
        }
        public void Remove(BootstrapListBoxField field) {
            base.Remove(field);
        }
        public int IndexOf(BootstrapListBoxField field) {
            return base.IndexOf(field);
        }
        public void Insert(int index, BootstrapListBoxField field) {
            base.Insert(index, field);
        }
        protected override ListBoxColumn CreateColumn() {
            return new BootstrapListBoxField();
        }
        /// <summary>
        /// The new field is constructed from fieldName alone; caption and width are not used in
        /// this override.
        /// </summary>
        protected override ListBoxColumn CreateColumn(string fieldName, string caption, Unit width) {
            return new BootstrapListBoxField(fieldName);
        }
        /// <summary>
        /// Reports BootstrapListBoxField to the base class as the item type of this collection.
        /// </summary>
        protected override System.Type GetKnownType() {
            return typeof(BootstrapListBoxField);
        }
    }
}
