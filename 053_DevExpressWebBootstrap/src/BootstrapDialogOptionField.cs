/*
 * Describes a dialog field that offers a single option, holding the value it stands for and its
 * caption, and copies both along with the base field settings.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapDialogOptionField : BootstrapDialogFieldBase, IDialogOptionField {
        [MergableProperty(false), PersistenceMode(PersistenceMode.Attribute), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Localizable(false), NotifyParentProperty(true), AutoFormatEnable]
        public string OptionValue {
            get;
            set;
        }
        [PersistenceMode(PersistenceMode.Attribute), NotifyParentProperty(true), AutoFormatEnable]
        [MergableProperty(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Localizable(false)]
        public string Caption {
            get;
            set;
        }
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            BootstrapDialogOptionField castSource = source as BootstrapDialogOptionField;
            // A source of another element type copies only the base field settings, leaving
            // OptionValue and Caption unchanged.
            if(castSource == null) return;
            this.OptionValue = castSource.OptionValue;
            this.Caption = castSource.Caption;
        }
    }
}
