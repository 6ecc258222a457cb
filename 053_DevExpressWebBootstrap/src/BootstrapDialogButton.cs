/*
 * Describes one dialog button by its text and width, and pushes both onto an ASPxButton when the
 * dialog is built. The width is kept in the element decoration, not in a field of its own.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.Web.Internal;
using System;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapDialogButton : BootstrapDialogNamedLayoutElement, IDialogButton {
        [PersistenceMode(PersistenceMode.Attribute), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), MergableProperty(false), Localizable(false), NotifyParentProperty(true), AutoFormatEnable]
        public string Text { get; set; }
        [NotifyParentProperty(true)]
        [PersistenceMode(PersistenceMode.Attribute), Localizable(false), MergableProperty(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable]
        public Unit Width {
            get { return ElementDecoration.Width; }
            set { ElementDecoration.Width = value; }
        }
        /// <summary>
        /// Base settings are copied first; a source of another element type stops after them,
        /// leaving Text and Width unchanged.
        /// </summary>
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            BootstrapDialogButton castSource = source as BootstrapDialogButton;
            if(castSource == null) return;
            this.Text = castSource.Text;
            this.Width = castSource.Width;
        }
        void IDialogButton.ApplySettings(ASPxButton button) {
            // The ID is the element name, which BootstrapDialogLayout may already have prefixed.
            // AutoPostBack is switched off, and an empty width is skipped so the button keeps its
            // own width.
            button.ID = (this as IDialogNamedLayoutElement).ElementName;
            button.Text = this.Text;
            button.AutoPostBack = false;
            if(!this.Width.IsEmpty) button.Width = this.Width;
        }
    }
}
