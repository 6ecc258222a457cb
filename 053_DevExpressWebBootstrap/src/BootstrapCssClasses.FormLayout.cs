/*
 * Holds the CSS class settings for the Bootstrap form layout, with one user-settable class for
 * each part of a layout item. Each item part is stored under a string key through GetCssClass and
 * SetCssClass. PopulateDefaultCssClasses pairs the control and caption keys with built-in
 * "dxbs-fl" classes. PopulateCssClassesList registers every key the class exposes.
 * GetItemHelpTextCssClass works out the help-text class at render time. The grid subclass changes
 * only how the root-element class is stored.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapFormLayoutCssClasses : BootstrapCssClasses {
        /// <summary>
        /// Root prefix for the built-in classes; each constant below adds a suffix to it, so "-gr"
        /// gives "dxbs-fl-gr".
        /// </summary>
        protected internal const string FormLayoutSystemCssClass = "dxbs-fl";
        protected internal const string FormLayoutGroupRowSystemCssClass = FormLayoutSystemCssClass + "-gr";
        protected internal const string FormLayoutGroupSystemCssClass = FormLayoutSystemCssClass + "-g";
        protected internal const string FormLayoutTabbedGroupSystemCssClass = FormLayoutSystemCssClass + "-gt";
        protected internal const string FormLayoutDecoratedGroupSystemCssClass = FormLayoutSystemCssClass + "-gd";
        protected internal const string FormLayoutControlSystemCssClass = FormLayoutSystemCssClass + "-ctrl";
        protected internal const string FormLayoutCaptionSystemCssClass = FormLayoutSystemCssClass + "-cpt";
        /// <summary>
        /// Builds on the control class rather than on the root prefix, so it gives
        /// "dxbs-fl-ctrl-nc".
        /// </summary>
        protected internal const string FormLayoutControlNoCaptionSystemCssClass = FormLayoutControlSystemCssClass + "-nc";

        public BootstrapFormLayoutCssClasses(ASPxWebControl control)
            : base(control) {
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to a layout item element."),
        NotifyParentPropertyAttribute(true),
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable
        ]
        public string Item {
            // The string passed to GetCssClass must match the name added in
            // PopulateCssClassesList, or the setting is not registered.
            get { return GetCssClass("Item"); }
            set { SetCssClass("Item", value); }
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to an item caption element."),
        NotifyParentPropertyAttribute(true),
        DefaultValue(""),
        AutoFormatEnable,
        Localizable(false)
        ]
        public string ItemCaption {
            get { return GetCssClass("ItemCaption"); }
            set { SetCssClass("ItemCaption", value); }
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to a layout item's root element."),
        NotifyParentPropertyAttribute(true),
        DefaultValue(""),
        AutoFormatEnable,
        Localizable(false)
        ]
        public string ItemControl {
            get { return GetCssClass("ItemControl"); }
            set { SetCssClass("ItemControl", value); }
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to the help text element."),
        NotifyParentPropertyAttribute(true),
        DefaultValue(""),
        AutoFormatEnable,
        Localizable(false)
        ]
        public string ItemHelpText {
            get { return GetCssClass("ItemHelpText"); }
            set { SetCssClass("ItemHelpText", value); }
        }

        /// <summary>
        /// Uses the class resolved for rendering. If that class is empty and the Bootstrap mode is
        /// later than Bootstrap3, it falls back to the text-muted element class. Under Bootstrap3,
        /// an empty result stays empty.
        /// </summary>
        protected internal string GetItemHelpTextCssClass() {
            string baseCaptionCssClass = GetCssClassForRender("ItemHelpText");
            // The fallback applies only when nothing was resolved. A class the user set is never
            // combined with text-muted.
            if(String.IsNullOrEmpty(baseCaptionCssClass) && BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3)
                baseCaptionCssClass = RenderUtils.CombineCssClasses(baseCaptionCssClass, BootstrapRenderUtils.RenderElementCssClasses[BootstrapRenderElement.TextMuted].ToString());
            return baseCaptionCssClass;
        }

        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            base.PopulateDefaultCssClasses(cssClasses);
            // Dictionary.Add throws on a duplicate key, so the base method must not already have
            // added "ItemControl" or "ItemCaption". Item and ItemHelpText get no default here.
            cssClasses.Add("ItemControl", FormLayoutControlSystemCssClass);
            cssClasses.Add("ItemCaption", FormLayoutCaptionSystemCssClass);
        }
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            // These four keys must match the strings used by the property accessors above.
            list.AddRange(new List<string> {
            "Item", "ItemCaption", "ItemControl", "ItemHelpText"
            });
        }
    }

    public class BootstrapGridFormLayoutCssClasses : BootstrapFormLayoutCssClasses {
        public BootstrapGridFormLayoutCssClasses(ASPxWebControl grid)
            : base(grid) {
        }

        [
        DescriptionAttribute("Gets or sets the name of the CSS class applied to the control's root element.")
        ]
        public override string Control {
            // Reads and writes the shared root-element key directly through GetCssClass and
            // SetCssClass, instead of using the base Control accessor.
            get { return GetCssClass(ControlCssClassKey); }
            set { SetCssClass(ControlCssClassKey, value); }
        }
    }
}
