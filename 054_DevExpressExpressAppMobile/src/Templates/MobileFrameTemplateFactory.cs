/*
 * Supplies the frame templates for the mobile application. Application, lookup, popup and view
 * windows each get a MobileWindowTemplate deserialized from the embedded viewConfigTemplate.xapp
 * resource through the injected JsonSerializationHelper, while nested frames get a
 * NestedFrameTemplate.
 */
using DevExpress.ExpressApp.Mobile.Model;
using DevExpress.ExpressApp.Mobile.Services;
using DevExpress.ExpressApp.Templates;

namespace DevExpress.ExpressApp.Mobile.Templates {
    public class MobileFrameTemplateFactory : FrameTemplateFactoryBase
    {
        JsonSerializationHelper jsonSerializationHelper;
        public MobileFrameTemplateFactory(JsonSerializationHelper jsonSerializationHelper) {
            this.jsonSerializationHelper = jsonSerializationHelper;
        }
        /// <summary>
        /// The resource is read and deserialized again on every call, so each window receives its
        /// own template instance rather than a shared one.
        /// </summary>
        MobileWindowTemplate CreateMobileWindowTemplate() {
            string content = MobileResourcesHttpHandlerHelper.ReadResourceStringFromCurrentAssembly("DevExpress.ExpressApp.Mobile.Resources.viewConfigTemplate.xapp");
            MobileWindowTemplate template =  jsonSerializationHelper.Deserialize<MobileWindowTemplate>(content);
            return template;
        }
        protected override IFrameTemplate CreateApplicationWindowTemplate() {
            return CreateMobileWindowTemplate();
        }
        protected override IFrameTemplate CreateLookupWindowTemplate() {
            return CreateMobileWindowTemplate();
        }
        protected override IFrameTemplate CreateNestedFrameTemplate() {
            return new NestedFrameTemplate();
        }
        protected override IFrameTemplate CreatePopupWindowTemplate() {
            return CreateMobileWindowTemplate();
        }
        protected override IFrameTemplate CreateViewTemplate() {
            return CreateMobileWindowTemplate();
        }
    }
}
