/*
 * Edits an enum-typed member on the mobile client. An EnumDescriptor built from the member type
 * supplies the values, captions and images. Every caption passes through OnCustomizeLocalization,
 * so subscribers to CustomizeLocalizedValue can replace it. In edit mode the values become the
 * items of a Lookup control. In view mode a client-side getter script maps the current numeric
 * value to an image and a text, and the control shape chosen by the model's VariantShowItem style
 * is bound to the parts of that result. ReadViewModeValueCore casts Control to the shape
 * CreateViewModeControlCore built, so both methods must branch on the same style value.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileEnumPropertyEditor : MobilePropertyEditor, ISupportLocalizationCustomization {
        EnumDescriptor descriptor;
        Type enumType;
        public MobileEnumPropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) {
            descriptor = new EnumDescriptor(MemberInfo.MemberType);
            enumType = MemberInfo.MemberType;
        }
        /// <summary>
        /// Builds one LookupItem per descriptor value, with the localized caption as Title and the
        /// raw enum value as Value, matching the lookup's title and value expressions set in
        /// CreateEditModeControlCore.
        /// </summary>
        LookupItem[] GetValues() {
            List<LookupItem> lookupItems = new List<LookupItem>();
            foreach(object val in descriptor.Values) {
                LocalizeEnumValueEventArgs args = new LocalizeEnumValueEventArgs(enumType, val, descriptor.GetCaption(val));
                OnCustomizeLocalization(args);
                lookupItems.Add(new LookupItem() { Title = args.LocalizedValue, Value = val });
            }
            return lookupItems.ToArray();
        }
        string GetDataSourceGetterScript() {
            List<string> resultActions = new List<string>();
            foreach(object val in descriptor.Values) {
                string imageName = descriptor.GetImageInfo(val).ImageName;
                LocalizeEnumValueEventArgs args = new LocalizeEnumValueEventArgs(enumType, val, descriptor.GetCaption(val));
                OnCustomizeLocalization(args);
                // Backslashes are escaped before single quotes so the caption can sit inside a
                // single-quoted JavaScript literal; the other order would double the backslashes
                // just added for the quotes. A null localized value becomes an empty string.
                string text = (args.LocalizedValue ?? string.Empty).Replace("\\", "\\\\").Replace("'", "\\'");
                // Each value becomes one case keyed by its integer value, e.g. value 2 captioned
                // Open yields case 2: return {img:'<base64 image>', text:'Open'}; with the image
                // encoded by ImageHelper.
                resultActions.Add(String.Format("case {0}: return {{img:'{1}', text:'{2}'}};", val == null ? "null" : (int)val + "", ImageHelper.GetImageBase64(imageName), text));
            }
            // Joins all cases into one switch over the current object's property value, read
            // through the base class's null-checked binding expression.
            return string.Format("switch({0}) {{ {1} }}", BindToCurrentObjectPropertyCheckForNull(), String.Concat(resultActions));
        }
        protected override void ReadViewModeValueCore() {
            // The client property name is the property's client identifier plus DataSource, e.g.
            // identifier x gives xDataSource; its img and text members are what the controls below
            // bind to.
            string datasourceProp = PropertyName.ToClientIdentifier() + "DataSource";
            ModelProperty prop = clientModelManager.RegisterProperty(datasourceProp);
            prop.Getter = GetDataSourceGetterScript();
            switch(Model.GetValue<ActionItemPaintStyle>(@"VariantShowItem")) {
                case ActionItemPaintStyle.Image:
                    ((Image)Control).Src = ClientModelManager.BindToModel(datasourceProp + ".img");
                    break;
                case ActionItemPaintStyle.CaptionAndImage:
                    ((Label)((StackPanel)Control).Components[0]).Text = ClientModelManager.BindToModel(datasourceProp + ".text");
                    ((Image)((StackPanel)Control).Components[1]).Src = ClientModelManager.BindToModel(datasourceProp + ".img");
                    break;
                default:
                    ((Label)Control).Text = ClientModelManager.BindToModel(datasourceProp + ".text");
                    break;
            }
        }
        protected override Object CreateViewModeControlCore() {
            switch(Model.GetValue<ActionItemPaintStyle>(@"VariantShowItem")) {
                case ActionItemPaintStyle.Image:
                    Image image = new Image();
                    image.AddStyle("margin", "2px 0px 0px 0px");
                    image.AddStyle("width", "16px");
                    image.AddStyle("height", "16px");
                    return image;
                case ActionItemPaintStyle.CaptionAndImage:
                    Label label = new Label();
                    label.AddStyle("fontWeight", "inherit");
                    label.AddStyle("color", "inherit");
                    label.AddStyle("fontSize", "inherit");
                    label.AddStyle("marginRight", "3px");
                    label.AddStyle("padding", "0px");
                    label.AddStyle("width", "auto");
                    Image imageStyle = new Image();
                    imageStyle.AddStyle("fontWeight", "inherit");
                    imageStyle.AddStyle("color", "inherit");
                    imageStyle.AddStyle("fontSize", "inherit");
                    imageStyle.AddStyle("margin", "2px 0px 0px 3px");
                    imageStyle.AddStyle("width", "16px");
                    imageStyle.AddStyle("height", "16px");
                    return new StackPanel() { Orientation = "horizontal", Components = new List<Component>() { label, imageStyle } };
                default:
                    Label rootstyle = new Label();
                    rootstyle.AddStyle("padding", "0px");
                    return rootstyle;
            }
        }
        protected override Component CreateEditModeControlCore() {
            Lookup lookup = new Lookup();
            lookup.CloseOnOutsideClick = true;
            lookup.DisplayExpression = "title";
            lookup.ValueExpression = "value";
            lookup.DataSource = GetValues();
            // Although built by the edit-mode factory, the lookup is made read-only whenever the
            // editor's ViewEditMode is View.
            lookup.ReadOnly = ViewEditMode == ViewEditMode.View;
            return lookup;
        }
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        protected virtual void OnCustomizeLocalization(LocalizeValueEventArgs args) {
            if(CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
    }
}
