/*
 * Shows numeric members as formatted text and edits them with a NumberBox that has spin buttons.
 * In view mode a client calculated property named format plus the property's client identifier
 * formats the current value with DisplayFormat, and the label binds to it. In edit mode the box
 * limits come from the underlying numeric type.
 */
using System;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;
using DevExpress.Utils;
using Component = DevExpress.ExpressApp.Mobile.MobileModel.Component;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileNumberPropertyEditor : MobilePropertyEditor {
        public MobileNumberPropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) { }
        public override Boolean CanFormatPropertyValue {
            get { return true; }
        }
        protected override void ReadViewModeValueCore() {
            CalculatedField nameOfProperty = clientModelManager.RegisterProperty(@"format" + PropertyName.ToClientIdentifier());
            // The trailing ||null turns any falsy formatting result, such as an empty string, into
            // null.
            nameOfProperty.Getter = "return DevExpress.ExpressApp.Mobile.formatNumber(" + BindToCurrentObjectPropertyCheckForNull() + ", '" + DisplayFormat + "')||null";
            ((Label)Control).Text = ClientModelManager.BindToModelCheckForNull(nameOfProperty.Name);
        }
        protected override Component CreateEditModeControlCore() {
            NumberBox numberBox = new NumberBox();
            numberBox.ShowSpinButtons = true;
            Type type = GetUnderlyingType();
            // MaxValue and MinValue are static fields, so the argument passed to GetValue is
            // ignored; e.g. for Int32 the box spans -2147483648 to 2147483647.
            numberBox.Max = type.GetField(@"MaxValue").GetValue(0);
            numberBox.Min = type.GetField(@"MinValue").GetValue(0);
            numberBox.Format = EditMask;
            return numberBox;
        }
    }
}
