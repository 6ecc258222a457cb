/*
 * Embeds another settings type's layout in a dialog. When built, it asks the layout settings
 * registered for its own runtime type for their element container. It wraps those elements in a
 * field group named by FieldName and prefixes each element name with FieldName and a dot. The
 * caller receives an outer field group whose only element is that named group.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Web.UI;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapDialogLayout : BootstrapDialogNamedLayoutElement, IDialogLayout, IDialogElementContainerBuilder {
        [Localizable(false), NotifyParentProperty(true), MergableProperty(false), PersistenceMode(PersistenceMode.Attribute), AutoFormatEnable]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public string FieldName { get; set; }
        protected internal BootstrapDialogLayoutSettings GetLayoutSettings(Type type) {
            // Settings come from the owning collection; when it has none, null is returned instead
            // of looking further.
            BootstrapDialogLayoutSettings settings = (this.Collection as IBootstrapDialogLayoutElementCollection).GetSettings();
            return settings != null ? settings.GetLayoutSettings(type) : null;
        }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            BootstrapDialogLayout castSource = source as BootstrapDialogLayout;
            if(castSource == null) return;
            this.FieldName = castSource.FieldName;
        }
        IDialogElementContainer IDialogElementContainerBuilder.CreateDialogElementContainer() {
            IDialogElementContainer layout = ((IDialogElementContainerBuilder)GetLayoutSettings(this.GetType())).CreateDialogElementContainer();
            BootstrapDialogFieldGroup fieldGroup = new BootstrapDialogFieldGroup();
            fieldGroup.ColSpanInfo.Assign(this.ColSpanInfo);
            fieldGroup.Name = this.FieldName;
            fieldGroup.LayoutElements.Assign(layout.GetLayoutElements());
            // Example: with FieldName "Address", an element named "City" becomes "Address.City".
            // The group itself keeps the plain name "Address".
            PatchFieldNames(fieldGroup);
            return new BootstrapDialogFieldGroup() { LayoutElements = { fieldGroup } };
        }
        private void PatchFieldNames(IDialogElementContainer container) {
            // Each level gets three passes: named elements, then the nested fields inside each
            // field, then a recursive call into child containers. The same FieldName is used at
            // every depth, so each element gains the prefix once.
            foreach(var element in container.GetLayoutElements().ToIEnumerable().OfType<IDialogNamedLayoutElement>()) {
                element.ElementName = this.FieldName + "." + element.ElementName;
            }
            foreach(var element in container.GetLayoutElements().ToIEnumerable().OfType<IDialogField>().SelectMany(f => f.GetNestedFields().ToIEnumerable())) {
                element.ElementName = this.FieldName + "." + element.ElementName;
            }
            foreach(var element in container.GetLayoutElements().ToIEnumerable().OfType<IDialogElementContainer>()) {
                PatchFieldNames(element);
            }
        }
        IDialogLayoutSettings IDialogLayout.GetLayoutSettings(Type type) { return GetLayoutSettings(type); }
    }
}
