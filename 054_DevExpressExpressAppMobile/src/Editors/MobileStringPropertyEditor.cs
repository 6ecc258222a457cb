/*
 * Edits string members with a password box, a multi-line text area or a single-line input, and
 * shows them in view mode as a label bound to a client expression. The placeholder is the model's
 * tooltip after subscribers to CustomizeLocalizedValue have had a chance to replace it.
 */
using System;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileStringPropertyEditor : MobilePropertyEditor, ISupportLocalizationCustomization {
        public MobileStringPropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) { }
        protected override Component CreateEditModeControlCore() {
            Input input;
            // The password check comes first, so a password member gets a Passbox even when its
            // RowCount is above 1.
            if(IsPassword) {
                input = new Passbox();
            }
            else {
                // Any RowCount above 1 gives a text area with a fixed height of 105px; a RowCount
                // of 1 or less gives a single-line input.
                if(Model.RowCount > 1) {
                    input = new TextArea();
                    input.AddStyle("height", "105px");
                }
                else {
                    input = new Input();
                }
            }
            input.MaxLength = Model.MaxLength;
            LocalizeModelValueEventArgs locArgs = new LocalizeModelValueEventArgs("ToolTip", ((IModelToolTip)Model).ToolTip, Model as ModelNode);
            OnCustomizeLocalizedValue(locArgs);
            input.Placeholder = locArgs.LocalizedValue;
            input.AddStyle("width", "100%");
            input.Mask = EditMask;
            input.UseMaskedValue = true;
            return input;
        }
        protected override void ReadViewModeValueCore() {
            ((Label)Control).Text = string.Format("=(function() {{ \r\n                return DevExpress.ExpressApp.Mobile.replaceRn({{ value: {0} }}); }}) ()", BindToCurrentObjectPropertyCheckForNull());
        }
        public override Boolean CanFormatPropertyValue {
            get { return true; }
        }
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        protected virtual void OnCustomizeLocalizedValue(LocalizeValueEventArgs args) {
            if(CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
    }
}
