/*
 * Supplies mobile window captions as client model bindings rather than fixed text. For list views,
 * a getter prefers the ListViewCaption parameter and otherwise returns the localized view caption.
 * For detail views, the class's object caption format is turned into script through
 * MobileViewCaptionFormatter, falling back to the localized caption. Localized captions go through
 * the CustomizeLocalizedValue event first, and text placed into scripts is escaped for
 * single-quoted literals. Windows without a view use the base caption.
 */
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.Templates.ActionContainers;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;
using System;
using System.ComponentModel;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Mobile.Localization;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileWindowTemplateController : WindowTemplateController, ISupportLocalizationCustomization {
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        protected override SplitString GetWindowCaption(string formText) {
            View view = Window.View;
            if(view != null) {
                String caption = "";
                if(view is ListView) {
                    LocalizeValueEventArgs args = new LocalizeModelValueEventArgs("Caption", view.Caption, (ModelNode)view.Model);
                    OnCustomizeLocalizedValue(args);
                    ViewModelManager viewModelManager = ((MobileWindow)Window).ViewModelManager;
                    // A parameter with a null default; the getter returns it in place of the
                    // localized caption only when it is non-null.
                    ModelProperty listViewCaption = viewModelManager.RegisterParameter("ListViewCaption", null);
                    listViewCaption.DefaultValue = null;
                    ModelProperty captionProperty = viewModelManager.RegisterProperty("ListViewCaptionData");
                    captionProperty.Getter =
                        $@"if($model.ListViewCaption != null) {{ return $model.ListViewCaption; }} return '{EscapeScriptString(args.LocalizedValue)}' ";
                    // The caption is a binding expression, not text, so the title follows the
                    // client model.
                    caption = viewModelManager.BindToModel(captionProperty.Name);
                }
                if(view is DetailView) {
                    ViewModelManager viewModelManager = ((MobileWindow)Window).ViewModelManager;
                    IModelClass mc = ((IModelNode)view.Model).Application.BOModel.GetClass(view.ObjectTypeInfo.Type);
                    string objectFormatter =
                        String.Format(new MobileViewCaptionFormatter(Frame.View), mc.ObjectCaptionFormat, "$model.CurrentObject");
                    LocalizeValueEventArgs args = new LocalizeModelValueEventArgs("Caption", view.Caption, (ModelNode)view.Model);
                    OnCustomizeLocalizedValue(args);
                    // An empty object caption format yields an empty string here, so the caption
                    // becomes the plain localized text with no binding.
                    if(!String.IsNullOrEmpty(objectFormatter)) {
                        ModelProperty captionProperty = viewModelManager.RegisterProperty("CaptionView");
                        // When there is no current object, or the formatted text comes out empty,
                        // the getter returns the localized caption.
                        captionProperty.Getter = $@"if($model.CurrentObject) {{ var result = '{objectFormatter}'; if(result) return result; }} return '{EscapeScriptString(args.LocalizedValue)}' ";
                        caption = viewModelManager.BindToModel(captionProperty.Name);
                    }
                    else {
                        caption = args.LocalizedValue;
                    }
                }
                return new SplitString() {
                    FirstPart = caption
                };
            }
            return base.GetWindowCaption(formText);
        }
        private static string EscapeScriptString(string value) {
            // Escapes backslashes first, then single quotes, so the added escapes are not doubled:
            // It's becomes It\'s. Null passes through and interpolates as an empty literal.
            return value == null ? value : value.Replace("\\", "\\\\").Replace("'", "\\'");
        }
        protected virtual void OnCustomizeLocalizedValue(LocalizeValueEventArgs args) {
            if(CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
    }
}
