/*
 * Shows a string member whose content is hidden. The overridden ReadValueCore does nothing, so the
 * usual value read is skipped, and both the view-mode label and the edit-mode input built by the
 * string editor display ProtectedContentText instead of the member value.
 */
using System;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileProtectedContentPropertyEditor : MobileStringPropertyEditor, IProtectedContentEditor {
        public MobileProtectedContentPropertyEditor(Type objectType, IModelMemberViewItem model)
            : base(objectType, model) {
        }
        protected override void ReadValueCore() {
        }
        protected override Object CreateViewModeControlCore() {
            Label label = (Label)base.CreateViewModeControlCore();
            label.Text = ProtectedContentText;
            return label;
        }
        protected override Component CreateEditModeControlCore() {
            Input input = (Input)base.CreateEditModeControlCore();
            input.Value = ProtectedContentText;
            return input;
        }
        public String ProtectedContentText { get; set; }
    }
}
