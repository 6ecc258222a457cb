/*
 * Adds a typed view model and a typed element collection to dialog layout settings. The view model
 * is created once, in the constructor, by a supplied factory or by the type's parameterless
 * constructor. Elements are found by name through a depth-first walk of groups, nested fields and
 * button groups, and can then be removed. When the stored collection is empty, GetLayoutElements
 * builds a fresh one and lets a derived class fill it with defaults.
 */
using System;
using System.Collections;
using System.Linq;
using System.Web.UI;
using DevExpress.Web.Internal.LayoutBuilder;
using System.ComponentModel;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
    public abstract class BootstrapDialogLayoutSettings<TViewModel, TLayoutElements> : BootstrapDialogLayoutSettings
        where TViewModel : DialogViewModelBase
        where TLayoutElements : BootstrapDialogLayoutElementCollection<TViewModel>, new() {
        public BootstrapDialogLayoutSettings(IPropertiesOwner owner) : this(owner, null) { }
        protected BootstrapDialogLayoutSettings(IPropertiesOwner owner, Func<TViewModel> create) : base(owner) {
            // Activator.CreateInstance<TViewModel> requires a public parameterless constructor;
            // passing a factory avoids that requirement.
            if(create == null) create = () => Activator.CreateInstance<TViewModel>();
            this.ViewModel = create();
        }
        [AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), MergableProperty(false), NotifyParentProperty(true), Localizable(false)]
        public virtual TViewModel ViewModel {
            get { return (TViewModel)this.ViewModelInternal; }
            set { this.ViewModelInternal = value; }
        }

        public void RemoveLayoutElement(string name) {
            // An unknown name gives null, which the overload below ignores, so nothing is removed.
            RemoveLayoutElement(FindLayoutElement(name));
        }
        public void RemoveLayoutElement(BootstrapDialogLayoutElement element) {
            if(element != null && element.Collection != null)
                ((IList)element.Collection).Remove(element);
        }
        public BootstrapDialogLayoutElement FindLayoutElement(string name) {
            return FindLayoutElementByName(this.LayoutElements, name);
        }
        /// <summary>
        /// Checks run per element in a fixed order: field name, nested field names, element name,
        /// recursion into groups, button names. The first match wins, so a group named like a field
        /// inside it returns the group.
        /// </summary>
        protected BootstrapDialogLayoutElement FindLayoutElementByName(BootstrapDialogLayoutElementCollection collection, string name) {
            foreach(var element in collection) {
                var fieldElement = element as BootstrapDialogFieldBase;
                if(fieldElement != null && fieldElement.FieldName == name) return fieldElement;
                var verticalLayout = element as BootstrapDialogField;
                if(verticalLayout != null) {
                    if(verticalLayout.NestedFields.Any(n => n.FieldName == name)) return verticalLayout.NestedFields.FirstOrDefault(n => n.FieldName == name);
                }
                var namedElement = element as BootstrapDialogNamedLayoutElement;
                if(namedElement != null && namedElement.Name == name) return namedElement;
                var fieldsGroup = element as BootstrapDialogFieldGroupBase;
                if(fieldsGroup != null) {
                    var foundElement = FindLayoutElementByName(fieldsGroup.LayoutElements, name);
                    if(foundElement != null) return foundElement;
                }
                var buttonsGroup = element as BootstrapDialogButtonGroup;
                if(buttonsGroup != null) {
                    if(buttonsGroup.Buttons.Any(b => b.Name == name)) return buttonsGroup.Buttons.FirstOrDefault(b => b.Name == name);
                }
            }
            return null;
        }
        [AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), MergableProperty(false), NotifyParentProperty(true), Localizable(false)]
        [Browsable(false)]
        public TLayoutElements LayoutElements {
            get { return (TLayoutElements)base.LayoutElements; }
        }
        protected sealed override BootstrapDialogLayoutElementCollection CreateLayoutElementCollection() {
            return (BootstrapDialogLayoutElementCollection)BootstrapDialogUtils.CreateLayoutElementCollection<TLayoutElements>(this);
        }
        protected internal sealed override BootstrapDialogLayoutElementCollection GetLayoutElements() {
            // The final false reaches PopulateDefaultLayoutElements as dontCheckMapping. A freshly
            // built default collection is only returned; it is not stored back into
            // LayoutElements.
            return (BootstrapDialogLayoutElementCollection)this.GetPreparedCollection(this.LayoutElements, CreateLayoutElementCollection, (collection, mapping) => PopulateDefaultLayoutElements(collection, mapping), false);
        }
        protected internal sealed override System.Collections.Generic.List<DialogElementCondition> GetDependencies() {
            // Conditions are created on the view model before its list is returned.
            this.ViewModel.EnsureConditionsCreated();
            return this.ViewModel.ConditionCollection;
        }
        TCollection GetPreparedCollection<TCollection>(TCollection collection, Func<Collection> createDelegate, Action<TCollection, bool> populateDelegate, bool dontCheckMapping) where TCollection : Collection {
            // Example: with no elements configured, every call builds and populates a new
            // collection, while LayoutElements stays as it was.
            if(collection.IsEmpty) {
                collection = (TCollection)createDelegate();
                populateDelegate(collection, dontCheckMapping);
            }
            return collection;
        }
        /// <summary>
        /// Empty here, so a derived class that doesn't override it gets an empty default layout.
        /// </summary>
        protected virtual void PopulateDefaultLayoutElements(TLayoutElements collection, bool dontCheckMapping) { }
    }
}
