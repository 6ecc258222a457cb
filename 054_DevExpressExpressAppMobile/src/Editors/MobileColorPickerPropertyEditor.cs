/*
 * Edits an integer color property as a hex color string on the mobile client. The editor binds to
 * a registered client property whose scripts convert the stored integer to '#rrggbb' and convert a
 * '#rrggbb' input back to an integer. View mode reuses the edit-mode control and binding.
 */
using System;
using System.Linq;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile;
using MobileModel = DevExpress.ExpressApp.Mobile.MobileModel;
using PlatformPortable = System.ComponentModel;
using DevExpress.ExpressApp.Mobile.Localization;

namespace DevExpress.ExpressApp.Mobile.Editors
{
    public class MobileColorPickerPropertyEditor : MobilePropertyEditor, ISupportLocalizationCustomization
    {

        public MobileColorPickerPropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) {

        }

        protected override MobileModel.Component CreateEditModeControlCore() {
            MobileModel.ColorPicker control = new MobileModel.ColorPicker();
            control.MaxLength =  Model.MaxLength;
            // The placeholder comes from the model's tooltip, and CustomizeLocalizedValue
            // subscribers may replace args.LocalizedValue before it is used.
            var args = new LocalizeModelValueEventArgs("ToolTip", ((IModelToolTip)Model).ToolTip, Model as ModelNode);
            OnCustomizeLocalizedValue(args);
            control.Placeholder = args.LocalizedValue;
            control.AddStyle("width", "100%");
            return control;
        }
        protected override object CreateViewModeControlCore() {
            return CreateEditModeControlCore();
        }
        protected override void ReadViewModeValueCore() {
            ReadEditModeValueCore();
        }
        protected override void ReadEditModeValueCore() {
            // Each color property gets its own client property, named 'format' plus the property's
            // client identifier.
            var funcProperty = ClientModelManager.RegisterProperty("format" + PropertyName.ToClientIdentifier());
            string  bindedPropertyName = BindToCurrentObjectPropertyCheckForNull();
            funcProperty.Getter = GetFunctionBody(bindedPropertyName);
            funcProperty.Setter = SetFunctionBody(bindedPropertyName);
            ((MobileModel.Editor)Control).Value = ClientModelManager.BindToModel(funcProperty.Name);
        }

        /// <summary>
        /// For a '#' value, prepends the alpha byte ff to the hex digits and lets the bitwise AND
        /// turn the string into a signed 32-bit integer: '#ff0000' becomes '0xffff0000', which
        /// yields -65536.
        /// </summary>
        private string SetFunctionBody(string bindPropertyName) {
            return  @"(function(){
                                    if($model.CurrentObject && " + bindPropertyName + @" != 'undefined'){
                                        if($value.includes('#')){ //convert from RGB to int
                                            " + bindPropertyName + @" = ('0xff' + $value.slice(1) & 0xffffffff) >> 32;
                                        }else{
                                            if($value.includes('rgba')){ //convert from RGBA to ARGB int
                                                
                                            }
                                        }
                                    }
                                })();";
        }
        /// <summary>
        /// Reads the stored integer as unsigned, writes it in hex and keeps the last six digits,
        /// dropping alpha: -65536 gives 'ffff0000' and then '#ff0000'. A stored 0 fails the
        /// truthiness test, so the getter returns undefined.
        /// </summary>
        private string GetFunctionBody(string bindPropertyName) {
            return  @"return (function(){
                                    if($model.CurrentObject && " + bindPropertyName + @"){
                                        return '#'+((" + bindPropertyName + @")>>>0).toString(16).slice(-6);
                                    }
                                })();";
        }

        protected override void RefreshReadOnly() {
            // Sets the EditModeOnly entry of AllowEdit from the view mode before the base class
            // refreshes read-only state, so edit permission follows it.
            AllowEdit["EditModeOnly"] = ViewEditMode == ViewEditMode.Edit;
            base.RefreshReadOnly();
        }

        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;


        protected virtual void OnCustomizeLocalizedValue(LocalizeValueEventArgs args) {
            if (CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
    }
}
