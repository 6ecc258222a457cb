/*
 * Defines two appointment style categories with keys 0 and 1. Both take each control's
 * TemplateItems.AppointmentStyle as their only item. They differ only in the result collection
 * that renders that style: BaseStyleTemplatesRenderCollection for key 0 and
 * BordersStyleTemplateRenderCollection for key 1.
 */
using System.Collections.Generic;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.ASPxScheduler.Drawing;
using DevExpress.Utils;

namespace DevExpress.Web.ASPxScheduler.Internal {
    internal abstract class StyleRenderItemsCategoryBase : AppointmentRenderItemsCategoryBase<AppearanceStyleBase> {
    }
    internal class BaseStyleRenderItemsCategory: StyleRenderItemsCategoryBase {
        public override int CategoryKey {
            get { return 0; }
        }
        protected override IAppointmentItemsRenderResultCollection<AppearanceStyleBase> CreateRenderResultCollection() {
            return new BaseStyleTemplatesRenderCollection();
        }
        /// <summary>
        /// A one-element list is returned, so each control adds exactly one style to this category.
        /// </summary>
        protected override IList<AppearanceStyleBase> GetRenderItems(AppointmentControl control) {
            return new List<AppearanceStyleBase>(new AppearanceStyleBase[] { control.TemplateItems.AppointmentStyle });
        }
    }
    internal class BorderStyleRenderItemsCategory : StyleRenderItemsCategoryBase {
        public override int CategoryKey {
            get { return 1; }
        }
        protected override IAppointmentItemsRenderResultCollection<AppearanceStyleBase> CreateRenderResultCollection() {
            return new BordersStyleTemplateRenderCollection();
        }
        protected override IList<AppearanceStyleBase> GetRenderItems(AppointmentControl control) {
            return new List<AppearanceStyleBase>(new AppearanceStyleBase[] {control.TemplateItems.AppointmentStyle});
        }
    }
}
