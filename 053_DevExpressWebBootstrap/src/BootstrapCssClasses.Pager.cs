/*
 * Holds the CSS class settings for the Bootstrap pager, with one user-settable class for each
 * pager part. Each part is stored under a string key. PopulateDefaultCssClasses pairs the root,
 * ellipsis, summary and page-number keys with built-in classes. PopulateCssClassesList registers
 * the six keys the class exposes. The grid subclass reads and writes the root class directly under
 * the shared control key.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapPagerCssClasses : BootstrapCssClasses {
        /// <summary>
        /// Only the root class carries the "dxbs-" prefix. The constants after it are bare names
        /// such as "summary" or "left".
        /// </summary>
        public const string PagerSystemCssClass = "dxbs-pager";
        public const string PagerSummarySystemCssClass = "summary";
        /// <summary>
        /// The page-size constants are not registered among this class's defaults.
        /// </summary>
        public const string PagerPageSizeSystemCssClass = "page-size";
        public const string PagerPageSizeLeftPosSystemCssClass = "left";
        public const string PagerPageNumberSystemCssClass = "page-number";
        public const string PagerEllipsisSystemCssClass = "ellipsis";

        public BootstrapPagerCssClasses(ASPxWebControl control)
            : base(control) {
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to the Pager control's root element."),
        NotifyParentPropertyAttribute(true),
        DefaultValue(""),
        AutoFormatEnable,
        Localizable(false)
        ]
        public string Pager {
            // The "Pager" key is separate from ControlCssClassKey, which holds the root default
            // "dxbs-pager".
            get { return GetCssClass("Pager"); }
            set { SetCssClass("Pager", value); }
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to the Pager control's button element."),
        NotifyParentPropertyAttribute(true),
        DefaultValue(""),
        AutoFormatEnable,
        Localizable(false)
        ]
        public string Button {
            // Button and CurrentPageNumber have no built-in default in this class.
            get { return GetCssClass("Button"); }
            set { SetCssClass("Button", value); }
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to the Pager control's page number element."),
        NotifyParentPropertyAttribute(true),
        DefaultValue(""),
        AutoFormatEnable,
        Localizable(false)
        ]
        public string PageNumber {
            get { return GetCssClass("PageNumber"); }
            set { SetCssClass("PageNumber", value); }
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to the Pager control's current page button element."),
        NotifyParentPropertyAttribute(true),
        DefaultValue(""),
        AutoFormatEnable,
        Localizable(false)
        ]
        public string CurrentPageNumber {
            get { return GetCssClass("CurrentPageNumber"); }
            set { SetCssClass("CurrentPageNumber", value); }
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to the Pager control's ellipsis button element."),
        NotifyParentPropertyAttribute(true),
        DefaultValue(""),
        AutoFormatEnable,
        Localizable(false)
        ]
        public string Ellipsis {
            get { return GetCssClass("Ellipsis"); }
            set { SetCssClass("Ellipsis", value); }
        }

        [
        DescriptionAttribute("Gets or sets the name of a CSS class applied to the Pager control's summary element."),
        NotifyParentPropertyAttribute(true),
        DefaultValue(""),
        AutoFormatEnable,
        Localizable(false)
        ]
        public string Summary {
            get { return GetCssClass("Summary"); }
            set { SetCssClass("Summary", value); }
        }

        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            base.PopulateDefaultCssClasses(cssClasses);
            // Dictionary.Add throws on a duplicate key, so the base method must not have
            // registered any of these four keys already.
            cssClasses.Add(ControlCssClassKey, PagerSystemCssClass);
            cssClasses.Add("Ellipsis", PagerEllipsisSystemCssClass);
            cssClasses.Add("Summary", PagerSummarySystemCssClass);
            cssClasses.Add("PageNumber", PagerPageNumberSystemCssClass);
        }
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            // These six keys must match the strings used by the property accessors above. A key
            // missing from this list leaves its property unregistered.
            list.AddRange(new List<string> {
                "Pager", "Button", "PageNumber", "CurrentPageNumber", "Ellipsis", "Summary"
            });
        }
    }

    public class BootstrapGridPagerCssClasses : BootstrapPagerCssClasses {
        public BootstrapGridPagerCssClasses(ASPxWebControl grid)
            : base(grid) {
        }

        [
        DescriptionAttribute("Gets or sets the name of the CSS class applied to the control's root element.")
        ]
        public override string Control {
            // Stores the value under the same key that PopulateDefaultCssClasses paired with
            // "dxbs-pager".
            get { return GetCssClass(ControlCssClassKey); }
            set { SetCssClass(ControlCssClassKey, value); }
        }
    }
}
