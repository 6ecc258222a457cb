/*
 * Holds the CSS class names the Bootstrap card view renders for its content, cards, panels,
 * headers, summaries and toolbar icons. Each property reads and writes one string key through
 * GetCssClass and SetCssClass. That same key must appear in the list built by
 * PopulateCssClassesList. PopulateDefaultCssClasses seeds system classes for the control, ordinary
 * cards and the edit card on top of the grid base's defaults. PopulateClientCssClasses adds three
 * render-ready classes under short keys for client use. Each override calls its base first and
 * then appends its own entries.
 */
using System.ComponentModel;
using System.Collections.Generic;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapCardViewCssClasses : BootstrapGridCssClasses {
        /// <summary>
        /// Fixed class names prefixed with dxbs-. Three of them are seeded as defaults in
        /// PopulateDefaultCssClasses. Being public const fields, their values are compiled into any
        /// assembly that reads them.
        /// </summary>
        public const string
            CardViewSystemCssClass = "dxbs-cardview",
            CardViewHeaderPanelSystemCssClass = "dxbs-header-panel",
            CardViewSummaryPanelSystemCssClass = "dxbs-summary-panel",
            CardViewContentSystemCssClass = "dxbs-content",
            CardViewCardSystemCssClass = "dxbs-card",
            CardViewEditCardSystemCssClass = "dxbs-edit-card",
            CardViewCommandItemSystemCssClass = "dxbs-cmd-item";

        /// <summary>
        /// Passes the owning web control straight to the grid base; no card-view state is set up
        /// here.
        /// </summary>
        public BootstrapCardViewCssClasses(ASPxWebControl control)
            : base(control) {
        }

        /// <summary>
        /// DefaultValue("") means a designer persists the value only when it is non-empty. The
        /// "Content" key string must match the entry in PopulateCssClassesList.
        /// </summary>
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to the content container element.")
        ]
        public string Content {
            get { return GetCssClass("Content"); }
            set { SetCssClass("Content", value); }
        }
        /// <summary>
        /// The same "Card" key is also given CardViewCardSystemCssClass in the default dictionary
        /// built by PopulateDefaultCssClasses.
        /// </summary>
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to a card element.")
        ]
        public string Card {
            get { return GetCssClass("Card"); }
            set { SetCssClass("Card", value); }
        }
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to a card header element.")
        ]
        public string CardHeader {
            get { return GetCssClass("CardHeader"); }
            set { SetCssClass("CardHeader", value); }
        }

        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to a card footer element.")
        ]
        public string CardFooter {
            get { return GetCssClass("CardFooter"); }
            set { SetCssClass("CardFooter", value); }
        }

        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to a command item element.")
        ]
        public string CommandItem {
            get { return GetCssClass("CommandItem"); }
            set { SetCssClass("CommandItem", value); }
        }

        /// <summary>
        /// Besides its use as a stored class, this key's rendered class is sent to the client by
        /// PopulateClientCssClasses under "sc".
        /// </summary>
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to a selected card element.")
        ]
        public string SelectedCard {
            get { return GetCssClass("SelectedCard"); }
            set { SetCssClass("SelectedCard", value); }
        }
        /// <summary>
        /// Its rendered class is also sent to the client by PopulateClientCssClasses, under "fc".
        /// </summary>
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to the currently focused card element.")
        ]
        public string FocusedCard {
            get { return GetCssClass("FocusedCard"); }
            set { SetCssClass("FocusedCard", value); }
        }
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to cards with validation errors.")
        ]
        public string ErrorCard {
            get { return GetCssClass("ErrorCard"); }
            set { SetCssClass("ErrorCard", value); }
        }
        /// <summary>
        /// The "EditFormCard" key is also seeded with CardViewEditCardSystemCssClass in
        /// PopulateDefaultCssClasses.
        /// </summary>
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to the Edit Form element.")
        ]
        public string EditFormCard {
            get { return GetCssClass("EditFormCard"); }
            set { SetCssClass("EditFormCard", value); }
        }
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to an empty card element.")
        ]
        public string EmptyCard {
            get { return GetCssClass("EmptyCard"); }
            set { SetCssClass("EmptyCard", value); }
        }
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to the header panel element.")
        ]
        public string HeaderPanel {
            get { return GetCssClass("HeaderPanel"); }
            set { SetCssClass("HeaderPanel", value); }
        }
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to the header element.")
        ]
        public string Header {
            get { return GetCssClass("Header"); }
            set { SetCssClass("Header", value); }
        }
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to the summary panel element.")
        ]
        public string SummaryPanel {
            get { return GetCssClass("SummaryPanel"); }
            set { SetCssClass("SummaryPanel", value); }
        }
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to a summary item element.")
        ]
        public string SummaryItem {
            get { return GetCssClass("SummaryItem"); }
            set { SetCssClass("SummaryItem", value); }
        }

        /// <summary>
        /// The property name and the storage key differ here. The key is "CTShowSummaryPanel", and
        /// that key, not the property name, is what PopulateCssClassesList registers.
        /// </summary>
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("The CSS class of an icon displayed within the Summary Panel toolbar item.")
        ]
        public string IconToolbarShowSummaryPanel
        {
            get { return GetCssClass("CTShowSummaryPanel"); }
            set { SetCssClass("CTShowSummaryPanel", value); }
        }

        /// <summary>
        /// Stored under the key "CTShowHeaderPanel", not under the property name.
        /// </summary>
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("The CSS class of an icon displayed within the Header Panel toolbar item.")
        ]
        public string IconToolbarShowHeaderPanel
        {
            get { return GetCssClass("CTShowHeaderPanel"); }
            set { SetCssClass("CTShowHeaderPanel", value); }
        }
        /// <summary>
        /// Stored under the key "CTShowCardHeader", which is the name listed in
        /// PopulateCssClassesList.
        /// </summary>
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("The CSS class of an icon displayed within the Card Header toolbar item.")
        ]
        public string IconToolbarShowCardHeader {
            get { return GetCssClass("CTShowCardHeader"); }
            set { SetCssClass("CTShowCardHeader", value); }
        }
        /// <summary>
        /// Stored under the key "CTShowCardFooter", which is the name listed in
        /// PopulateCssClassesList.
        /// </summary>
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("The CSS class of an icon displayed within the Card Footer toolbar item.")
        ]
        public string IconToolbarShowCardFooter {
            get { return GetCssClass("CTShowCardFooter"); }
            set { SetCssClass("CTShowCardFooter", value); }
        }

        /// <summary>
        /// Calls the base first so the grid defaults are in place, then adds the card view ones.
        /// Dictionary.Add throws ArgumentException if the base already added any of these keys,
        /// ControlCssClassKey included.
        /// </summary>
        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            base.PopulateDefaultCssClasses(cssClasses);
            cssClasses.Add(ControlCssClassKey, CardViewSystemCssClass);
            cssClasses.Add("Card", CardViewCardSystemCssClass);
            cssClasses.Add("EditFormCard", CardViewEditCardSystemCssClass);
        }

        /// <summary>
        /// The appended names must be exactly the keys the getters and setters use. That includes
        /// the four CTShow keys behind the IconToolbar properties. They follow whatever keys the
        /// base registers.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string>{
                "Content", "Card", "CardHeader", "CardFooter", "CommandItem", "SelectedCard", "FocusedCard", "ErrorCard",
                "EditFormCard", "EmptyCard", "HeaderPanel", "Header", "SummaryPanel", "SummaryItem",
                "CTShowSummaryPanel","CTShowHeaderPanel","CTShowCardHeader", "CTShowCardFooter"
            });
        }

        /// <summary>
        /// Adds three client entries after the base's entries. The error item icon class comes from
        /// GetIconCssClassForRender, while the selected and focused card classes come from
        /// GetCssClassForRender. Dictionary.Add throws if the base already used any of these short
        /// keys.
        /// </summary>
        protected override void PopulateClientCssClasses(Dictionary<string, string> dictionary) {
            base.PopulateClientCssClasses(dictionary);
            dictionary.Add("iei", GetIconCssClassForRender("IconErrorItem"));
            dictionary.Add("sc", GetCssClassForRender("SelectedCard"));
            dictionary.Add("fc", GetCssClassForRender("FocusedCard"));
        }
    }
}
