/*
 * Base for dialog layout settings. It holds the editable element collection, the view model and
 * the popup size, and builds the element container the dialog is made from. The view model,
 * GetLayoutElements when building, the dependencies and dialog control creation are all reached
 * through CurrentSettings. The constructor sets CurrentSettings to this instance, and derived
 * classes may set it to another. GenerateDefaultLayoutElements copies the derived layout into the
 * editable collection, and InsertBefore and InsertAfter place new elements next to existing ones.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap {
    public abstract class BootstrapDialogLayoutSettings : PropertiesBase, IDialogLayoutSettings, IDialogElementContainerBuilder {
        public BootstrapDialogLayoutSettings(IPropertiesOwner owner) : base(owner){
            CurrentSettings = this;
            // The abstract factory runs inside the base constructor, before any derived
            // constructor body, so overrides must not rely on derived fields.
            LayoutElements = CreateLayoutElementCollection();
            PopupWindowSize = BootstrapDialogSizing.ExtraLarge;
        }

        [PersistenceMode(PersistenceMode.Attribute), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Styles"), NotifyParentProperty(true)]
        public virtual BootstrapDialogSizing PopupWindowSize {
            get;
            set;
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), MergableProperty(false), AutoFormatEnable]
        [PersistenceMode(PersistenceMode.InnerProperty), Localizable(false)]
        public BootstrapDialogLayoutElementCollection LayoutElements {
            get;
            private set;
        }
        public void GenerateDefaultLayoutElements() {
            // Clearing first lets GetLayoutElements treat the collection as empty and build
            // defaults, instead of returning this same collection to be assigned into itself.
            LayoutElements.Clear();
            LayoutElements.Assign(GetLayoutElements());
        }
        public void InsertBefore(BootstrapDialogLayoutElement newElement, BootstrapDialogLayoutElement existingElement) {
            if(existingElement != null && existingElement.Collection != null) {
                // Math.Max clamps a negative Index, so an Index of -1 inserts at the front.
                existingElement.Collection.Insert(Math.Max(0, existingElement.Index), newElement);
            }
        }
        public void InsertAfter(BootstrapDialogLayoutElement newElement, BootstrapDialogLayoutElement existingElement) {
            if(existingElement != null && existingElement.Collection != null) {
                // Example: an element at index 2 of 3 gives insertion at 3, the end; Math.Min
                // keeps the position no greater than Count.
                existingElement.Collection.Insert(Math.Min(existingElement.Collection.Count, existingElement.Index + 1), newElement);
            }
        }

        public override void Assign(PropertiesBase source) {
            // The finally block ends the update even when the source is another type and the
            // method returns early.
            BeginUpdate();
            try {
                base.Assign(source);
                BootstrapDialogLayoutSettings castSource = source as BootstrapDialogLayoutSettings;
                if(castSource == null) return;
                this.LayoutElements.Assign(castSource.LayoutElements);
                // The view model is assigned by reference, so both settings objects then hold the
                // same instance.
                this.ViewModelInternal = castSource.ViewModelInternal;
                this.PopupWindowSize = castSource.PopupWindowSize;
            } finally {
                EndUpdate();
            }
        }

        protected internal abstract BootstrapDialogLayoutElementCollection GetLayoutElements();
        protected internal DialogViewModelBase ViewModelInternal {
            get;
            set;
        }
        protected internal BootstrapDialogLayoutSettings CurrentSettings {
            get;
            protected set;
        }
        protected internal abstract List<DialogElementCondition> GetDependencies();
        protected abstract BootstrapDialogLayoutElementCollection CreateLayoutElementCollection();
        protected abstract DialogControl CreateDialogControlForViewModel();
        protected internal DialogControl CreateDialogControl() { return CurrentSettings.CreateDialogControlForViewModel(); }
        protected internal virtual BootstrapDialogLayoutSettings GetLayoutSettings(Type type) {
            return null;
        }
        protected internal virtual void Validate() { }

        IDialogViewModelBase IDialogLayoutSettings.ViewModel {
            get { return CurrentSettings.ViewModelInternal; }
        }
        /// <summary>
        /// A new collection bound to this settings object receives the current settings' elements,
        /// so the container does not hand out the editable LayoutElements itself.
        /// </summary>
        IDialogElementContainer IDialogElementContainerBuilder.CreateDialogElementContainer() {
            IDialogElementContainerImpl container = new IDialogElementContainerImpl();
            container.LayoutElements = BootstrapDialogUtils.CreateLayoutElementCollection<BootstrapDialogLayoutElementCollection>(this);
            container.LayoutElements.Assign(CurrentSettings.GetLayoutElements());
            return container;
        }
        void IDialogLayoutSettings.Validate() { this.Validate(); }

        List<DialogElementCondition> IDialogLayoutSettings.GetDependencies() { return CurrentSettings.GetDependencies(); }

        class IDialogElementContainerImpl : IDialogElementContainer {
            public int ColCount {
                // Always reports 12 columns and ignores writes, matching the full-width span of 12
                // used by nested fields and SetColSpan.
                get { return 12; }
                set { }
            }
            public BootstrapDialogLayoutElementCollection LayoutElements { get; set; }

            DevExpress.Web.Internal.LayoutBuilder.IDialogCollection<IDialogLayoutElement> IDialogElementContainer.GetLayoutElements() {
                return LayoutElements;
            }
        }
    }
}
