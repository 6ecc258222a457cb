/*
 * Holds CSS class names for a Bootstrap form layout item: the item element, its caption, its root
 * element and its help text. Each property reads or writes under a string key, and
 * PopulateCssClassesList appends those same four keys after the base keys. Unlike the group class
 * sets, Control stays visible here.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapFormLayoutItemCssClasses: BootstrapCssClasses {
        public BootstrapFormLayoutItemCssClasses()
            : base(null) {
        }
        [
        NotifyParentProperty(true), DefaultValue(""), AutoFormatEnable, Localizable(false)
        , Description("Gets or sets the name of a CSS class applied to a layout item element.")
        ]
        public string Item { get { return GetCssClass("Item"); } set { SetCssClass("Item", value); } }
        [
        NotifyParentProperty(true), DefaultValue(""), AutoFormatEnable, Localizable(false)
        , Description("Gets or sets the name of a CSS class applied to a layout item's caption element.")
        ]
        public string Caption { get { return GetCssClass("Caption"); } set { SetCssClass("Caption", value); } }

        /// <summary>
        /// Overridden to stay designer-visible with its own description, and stored under
        /// ControlCssClassKey, the same key the base list uses for the root element class.
        /// </summary>
        [
        NotifyParentProperty(true), DefaultValue(""), AutoFormatEnable, Localizable(false)
        , Description("Gets or sets the name of a CSS class applied to a layout item's root element.")
        ]
        public override string Control { get { return GetCssClass(ControlCssClassKey); } set { SetCssClass(ControlCssClassKey, value); } }

        [
        NotifyParentProperty(true), DefaultValue(""), AutoFormatEnable, Localizable(false)
        , Description("Gets or sets the name of a CSS class applied to the help text element.")
        ]
        public string HelpText { get { return GetCssClass("HelpText"); } set { SetCssClass("HelpText", value); } }

        /// <summary>
        /// Appends the item keys in one call; ControlCssClassKey is listed again alongside "Item",
        /// "Caption" and "HelpText".
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string> { "Item", "Caption", ControlCssClassKey, "HelpText" });
        }
    }
}
