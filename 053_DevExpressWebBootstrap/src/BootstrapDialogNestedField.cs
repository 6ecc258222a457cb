/*
 * Describes a field nested inside another dialog field, identified only by FieldName. Its column
 * spans are fixed at 12 for every screen size, and it never begins a row. Their setters discard
 * values, so it always fills its parent's width; these properties are also hidden from designers
 * and serialization. Its element name is its FieldName, so the prefixing done by
 * BootstrapDialogLayout rewrites FieldName itself.
 */
using System;
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapDialogNestedField : BootstrapDialogLayoutElement, IDialogNestedField {
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override int ColSpanLg {
            get { return 12; }
            set { }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override int ColSpanMd {
            get { return 12; }
            set { }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override int ColSpanSm {
            get { return 12; }
            set { }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override int ColSpanXl {
            get { return 12; }
            set { }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override int ColSpanXs {
            get { return 12; }
            set { }
        }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override bool BeginRow {
            get { return false; }
            set { }
        }

        [MergableProperty(false), PersistenceMode(PersistenceMode.Attribute), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Localizable(false), NotifyParentProperty(true), AutoFormatEnable]
        public string FieldName { get; set; }

        public override void Assign(CollectionItem source) {
            base.Assign(source);
            BootstrapDialogNestedField castSource = source as BootstrapDialogNestedField;
            if (castSource == null) return;
            this.FieldName = castSource.FieldName;
        }
        string IDialogNamedLayoutElement.ElementName {
            // The element name has no storage of its own; reads and writes go straight to
            // FieldName.
            get { return FieldName; }
            set { FieldName = value; }
        }
    }
}
