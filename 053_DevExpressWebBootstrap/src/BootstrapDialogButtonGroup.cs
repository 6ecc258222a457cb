/*
 * Groups dialog buttons under one named layout element. It creates its button collection on
 * demand, bound to the same settings, and exposes it through IDialogButtonGroup.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapDialogButtonGroup : BootstrapDialogNamedLayoutElement, IDialogButtonGroup {
        [PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), MergableProperty(false), Localizable(false), NotifyParentProperty(true), AutoFormatEnable]
        public BootstrapDialogButtonCollection Buttons {
            // A factory is passed to GetCollection; the collection it builds is bound to this
            // element's Settings.
            get { return GetCollection(() => this.CreateButtons()); }
        }
        BootstrapDialogButtonCollection CreateButtons() {
            return BootstrapDialogUtils.CreateLayoutElementCollection<BootstrapDialogButtonCollection>(Settings);
        }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            BootstrapDialogButtonGroup castSource = source as BootstrapDialogButtonGroup;
            if(castSource == null) return;
            // Buttons are assigned into this group's own collection instead of replacing it.
            this.Buttons.Assign(castSource.Buttons);
        }
        IDialogCollection<IDialogButton> IDialogButtonGroup.GetButtons() { return Buttons; }
        /// <summary>
        /// Uses the button-group decoration instead of the base decoration.
        /// </summary>
        protected override BootstrapDialogLayoutElementDecoration CreateElementDecoration() {
            return new BootstrapDialogLayoutButtonsGroupDecoration();
        }
    }
}
