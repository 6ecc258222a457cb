/*
 * Turns an object caption format into pieces of a client script string. Each formatted member
 * becomes a guarded JavaScript expression spliced into a single-quoted literal, so a missing value
 * renders as empty text instead of failing.
 */
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Model;
using DevExpress.Persistent.Base;
using System;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileViewCaptionFormatter : ObjectFormatter {
        View view;
        public MobileViewCaptionFormatter(View view) {
            this.view = view;
        }
        protected override void OnCustomGetValue(CustomGetValueEventArgs e) {
            base.OnCustomGetValue(e);
            // e.Object is the formatted argument, which the window template controller passes as
            // the script path $model.CurrentObject.
            string propertyPath = $"{e.Object}.{e.MemberPath}";
            ITypeInfo objectTypeInfo = view.ObjectTypeInfo;
            if(objectTypeInfo != null) {
                IMemberInfo memberInfo = objectTypeInfo.FindMember(e.MemberPath);
                if(memberInfo != null) {
                    ITypeInfo memberType = memberInfo.MemberTypeInfo;
                    if(memberType.DefaultMember != null) {
                        // A reference member whose type has a default member shows that member.
                        // For the member Manager with default member Name, the piece is
                        // '+(($model.CurrentObject.Manager&&$model.CurrentObject.Manager.Name)?$model.CurrentObject.Manager.Name:
                        // '')+'.
                        e.Value = $"'+(({propertyPath}&&{propertyPath}.{memberType.DefaultMember.Name})?{propertyPath}.{memberType.DefaultMember.Name}: '')+'";
                        e.Handled = true;
                        return;
                    }
                }
            }
            // Other members, views without type info, and members not found print the value
            // itself, or empty text when it is falsy.
            e.Value = $"'+(({propertyPath})?{propertyPath}: '')+'";
            e.Handled = true;
        }
    }
}
