/*
 * Defines the CSS class sets for the Bootstrap scheduler's resource navigator, view navigator,
 * view selector and time zone editor, along with the button-edit and combo-box sets that the time
 * zone set builds on. The scheduler sets keep class names in a keyed store through the inherited
 * GetCssClass and SetCssClass. PopulateCssClassesList registers the keys a set uses, and
 * PopulateDefaultCssClasses seeds some of them with a fixed "dxbs-sc-*" system class or a
 * Bootstrap icon class. At render time, the Get...CssClassForRender methods read each key back:
 * the root key through GetCssClassForRender with two true flags, the other parts through the
 * one-argument overload, and icons through GetIconCssClassForRender. The button-edit and combo-box
 * sets have no keys of their own and re-expose inherited properties, often with new, while every
 * get and set still forwards to the base storage.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Holds the classes for the scheduler resource navigator's selector, which has eleven keyed
    /// parts: the root selector, the popup, a button, a text box, the list box and its items,
    /// tokens, and four icons.
    /// </summary>
    public class BootstrapSchedulerResourceNavigatorTokensCssClasses : BootstrapCssClasses {
        /// <summary>
        /// Only the selector and popup classes are seeded as defaults below. The show-popup-button
        /// and tokens-container classes are not put into the dictionary here, and because they are
        /// internal, other types in the assembly can reference them.
        /// </summary>
        internal const string SchedulerResourceNavigatorSelectorSystemCssClass = "dxbs-sc-rns";
        internal const string SchedulerResourceNavigatorSelectorPopupSystemCssClass = "dxbs-sc-popup";
        internal const string SchedulerResourceNavigatorSelectorShowPopupBtnSystemCssClass = "dxbs-sc-showpopup-btn";
        internal const string SchedulerResourceNavigatorSelectorTokensContainerSystemCssClass = "dxbs-sc-tokens";

        /// <summary>
        /// These strings are the dictionary keys shared by the properties,
        /// PopulateDefaultCssClasses, PopulateCssClassesList and the render getters, so a key must
        /// stay spelled the same in all four places.
        /// </summary>
        const string SelectorKey = "Selector";
        const string PopupKey = "Popup";
        const string ButtonKey = "Button";
        const string TextBoxKey = "TextBox";
        const string ListBoxItemKey = "ListBoxItem";
        const string ListBoxKey = "ListBox";
        const string TokenKey = "Token";
        const string IconShowPopupKey = "IconShowPopup";
        const string IconShowMoreKey = "IconShowMore";
        const string IconShowLessKey = "IconShowLess";
        const string IconTokenCloseKey = "IconTokenClose";

        public BootstrapSchedulerResourceNavigatorTokensCssClasses(ASPxWebControl control) : base(control) { }

        /// <summary>
        /// Overrides the root Control class so that it reads and writes the "Selector" entry, the
        /// same entry that PopulateDefaultCssClasses seeds with dxbs-sc-rns.
        /// </summary>
        [DefaultValue("")]
        [AutoFormatEnable]
        [NotifyParentProperty(true)]
        [Description("")]
        [Localizable(false)]
        public override string Control {
            get { return GetCssClass(SelectorKey); }
            set { SetCssClass(SelectorKey, value); }
        }

        /// <summary>
        /// Shares the "Popup" key, which is seeded by default with dxbs-sc-popup.
        /// </summary>
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [AutoFormatEnable]
        [Description("")]
        [DefaultValue("")]
        public string Popup {
            get { return GetCssClass(PopupKey); }
            set { SetCssClass(PopupKey, value); }
        }

        /// <summary>
        /// No default is seeded for "Button", so until it is set, this getter returns whatever
        /// GetCssClass gives for an unset key. The same holds for TextBox, ListBoxItem, ListBox and
        /// Token.
        /// </summary>
        [Description("")]
        [AutoFormatEnable]
        [Localizable(false)]
        [DefaultValue("")]
        [NotifyParentProperty(true)]
        public string Button {
            get { return GetCssClass(ButtonKey); }
            set { SetCssClass(ButtonKey, value); }
        }

        [Description("")]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [Localizable(false)]
        [AutoFormatEnable]
        public string TextBox {
            get { return GetCssClass(TextBoxKey); }
            set { SetCssClass(TextBoxKey, value); }
        }

        [Description("")]
        [DefaultValue("")]
        [AutoFormatEnable]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        public string ListBoxItem {
            get { return GetCssClass(ListBoxItemKey); }
            set { SetCssClass(ListBoxItemKey, value); }
        }

        [AutoFormatEnable]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [Description("")]
        public string ListBox {
            get { return GetCssClass(ListBoxKey); }
            set { SetCssClass(ListBoxKey, value); }
        }

        [Description("")]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        public string Token {
            get { return GetCssClass(TokenKey); }
            set { SetCssClass(TokenKey, value); }
        }

        /// <summary>
        /// Seeded by default with the Bootstrap Filter icon class.
        /// </summary>
        [Localizable(false)]
        [DefaultValue("")]
        [AutoFormatEnable]
        [Description("")]
        [NotifyParentProperty(true)]
        public string IconShowPopup {
            get { return GetCssClass(IconShowPopupKey); }
            set { SetCssClass(IconShowPopupKey, value); }
        }

        /// <summary>
        /// Seeded with the AngleDown icon class, the counterpart of IconShowLess, which uses
        /// AngleUp.
        /// </summary>
        [DefaultValue("")]
        [Description("")]
        [AutoFormatEnable]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        public string IconShowMore {
            get { return GetCssClass(IconShowMoreKey); }
            set { SetCssClass(IconShowMoreKey, value); }
        }

        [DefaultValue("")]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [Description("")]
        [AutoFormatEnable]
        public string IconShowLess {
            get { return GetCssClass(IconShowLessKey); }
            set { SetCssClass(IconShowLessKey, value); }
        }

        /// <summary>
        /// Seeded with the Bootstrap Remove icon class.
        /// </summary>
        [Localizable(false)]
        [Description("")]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        public string IconTokenClose {
            get { return GetCssClass(IconTokenCloseKey); }
            set { SetCssClass(IconTokenCloseKey, value); }
        }

        /// <summary>
        /// The base defaults are added first. Dictionary.Add throws ArgumentException on a key that
        /// is already present, so none of these keys may also be seeded by the base class. Only six
        /// of the eleven keys get a default.
        /// </summary>
        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            base.PopulateDefaultCssClasses(cssClasses);
            cssClasses.Add(SelectorKey, SchedulerResourceNavigatorSelectorSystemCssClass);
            cssClasses.Add(PopupKey, SchedulerResourceNavigatorSelectorPopupSystemCssClass);
            cssClasses.Add(IconShowPopupKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Filter));
            cssClasses.Add(IconShowMoreKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleDown));
            cssClasses.Add(IconShowLessKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleUp));
            cssClasses.Add(IconTokenCloseKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Remove));
        }

        /// <summary>
        /// Registers all eleven keys after the base keys, including the five that have no default
        /// value.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string>() {
                SelectorKey, PopupKey, ButtonKey,
                TextBoxKey, ListBoxItemKey, ListBoxKey,
                TokenKey, IconShowPopupKey, IconShowMoreKey,
                IconShowLessKey, IconTokenCloseKey
            });
        }

        /// <summary>
        /// The root selector is the only part here rendered through the three-argument overload
        /// with both flags true. Every other non-icon part uses the one-argument form.
        /// </summary>
        protected internal override string GetControlCssClassForRender() {
            return GetCssClassForRender(SelectorKey, true, true);
        }

        /// <summary>
        /// Plain render path for the popup key, whose stored value defaults to dxbs-sc-popup.
        /// </summary>
        protected internal string GetPopupCssClassForRender() {
            return GetCssClassForRender(PopupKey);
        }

        protected internal string GetButtonCssClassForRender() {
            return GetCssClassForRender(ButtonKey);
        }

        protected internal string GetTextBoxCssClassForRender() {
            return GetCssClassForRender(TextBoxKey);
        }

        protected internal string GetListBoxItemCssClassForRender() {
            return GetCssClassForRender(ListBoxItemKey);
        }

        protected internal string GetListBoxCssClassForRender() {
            return GetCssClassForRender(ListBoxKey);
        }

        protected internal string GetTokenCssClassForRender() {
            // The Token class goes through the plain render path, like the other non-icon parts of
            // this class and unlike the Icon* keys below. Keep that in mind before changing how
            // tokens are rendered.
            return GetCssClassForRender(TokenKey);
        }

        /// <summary>
        /// The four icon keys go through GetIconCssClassForRender instead of GetCssClassForRender,
        /// so the icon parts and the plain parts follow separate render paths.
        /// </summary>
        protected internal string GetIconShowPopupCssClassForRender() {
            return GetIconCssClassForRender(IconShowPopupKey);
        }

        protected internal string GetIconShowMoreCssClassForRender() {
            return GetIconCssClassForRender(IconShowMoreKey);
        }

        protected internal string GetIconShowLessCssClassForRender() {
            return GetIconCssClassForRender(IconShowLessKey);
        }

        protected internal string GetIconTokenCloseCssClassForRender() {
            return GetIconCssClassForRender(IconTokenCloseKey);
        }
    }

    /// <summary>
    /// Holds the classes for the scheduler view navigator: a root navigator, a button, and
    /// previous, next and calendar icons.
    /// </summary>
    public class BootstrapSchedulerViewNavigatorCssClasses : BootstrapCssClasses {
        /// <summary>
        /// Private, unlike the system classes of the two selector sets, so no other type can
        /// reference it by this name.
        /// </summary>
        const string SchedulerViewNavigatorSystemCssClass = "dxbs-sc-vn";

        const string NavigatorKey = "Navigator";
        const string ButtonKey = "Button";
        const string IconPrevKey = "IconPrev";
        const string IconNextKey = "IconNext";
        const string IconCalendarKey = "IconCalendar";

        public BootstrapSchedulerViewNavigatorCssClasses(ASPxWebControl control) : base(control) { }

        /// <summary>
        /// Overrides the root Control class so that it maps to the "Navigator" entry, which is
        /// seeded with dxbs-sc-vn.
        /// </summary>
        [DefaultValue("")]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [Description("")]
        [AutoFormatEnable]
        public override string Control {
            get { return GetCssClass(NavigatorKey); }
            set { SetCssClass(NavigatorKey, value); }
        }

        [NotifyParentProperty(true)]
        [Description("")]
        [Localizable(false)]
        [DefaultValue("")]
        [AutoFormatEnable]
        public string Button {
            get { return GetCssClass(ButtonKey); }
            set { SetCssClass(ButtonKey, value); }
        }

        /// <summary>
        /// Seeded with the AngleLeft icon class, paired with IconNext, which uses AngleRight.
        /// </summary>
        [Description("")]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        public string IconPrev {
            get { return GetCssClass(IconPrevKey); }
            set { SetCssClass(IconPrevKey, value); }
        }

        [NotifyParentProperty(true)]
        [Description("")]
        [DefaultValue("")]
        [AutoFormatEnable]
        [Localizable(false)]
        public string IconNext {
            get { return GetCssClass(IconNextKey); }
            set { SetCssClass(IconNextKey, value); }
        }

        /// <summary>
        /// Seeded with AngleDown, the same icon class the resource navigator uses for IconShowMore.
        /// </summary>
        [Localizable(false)]
        [Description("")]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        public string IconCalendar {
            get { return GetCssClass(IconCalendarKey); }
            set { SetCssClass(IconCalendarKey, value); }
        }

        /// <summary>
        /// Seeds four of the five keys. The base defaults come first, and because Dictionary.Add
        /// throws on duplicate keys, none of these four may already be present.
        /// </summary>
        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            base.PopulateDefaultCssClasses(cssClasses);
            cssClasses.Add(NavigatorKey, SchedulerViewNavigatorSystemCssClass);
            cssClasses.Add(IconPrevKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleLeft));
            cssClasses.Add(IconNextKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleRight));
            cssClasses.Add(IconCalendarKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleDown));
        }

        /// <summary>
        /// Registers all five keys, including "Button", which has no default.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string>() {
                NavigatorKey, ButtonKey, IconPrevKey, IconNextKey, IconCalendarKey
            });
        }

        /// <summary>
        /// The navigator root takes the three-argument render path with both flags true.
        /// </summary>
        protected internal override string GetControlCssClassForRender() {
            return GetCssClassForRender(NavigatorKey, true, true);
        }

        protected internal string GetButtonCssClassForRender() {
            return GetCssClassForRender(ButtonKey);
        }

        /// <summary>
        /// The icon getters for previous, next and calendar all read through
        /// GetIconCssClassForRender.
        /// </summary>
        protected internal string GetIconPrevCssClassForRender() {
            return GetIconCssClassForRender(IconPrevKey);
        }

        protected internal string GetIconNextCssClassForRender() {
            return GetIconCssClassForRender(IconNextKey);
        }

        protected internal string GetIconCalendarCssClassForRender() {
            return GetIconCssClassForRender(IconCalendarKey);
        }
    }

    /// <summary>
    /// Holds the classes for the scheduler view selector, which has only two keys: the root
    /// selector and its buttons.
    /// </summary>
    public class BootstrapSchedulerViewSelectorCssClasses : BootstrapCssClasses {
        internal const string SchedulerViewSelectorSystemCssClass = "dxbs-sc-vs";
        /// <summary>
        /// This adaptive-item class is not seeded into the dictionary here. Being internal, it can
        /// be referenced by other types in the assembly.
        /// </summary>
        internal const string SchedulerViewSelectorAdaptiveItemSystemCssClass = "dxbs-sc-vs-ai";

        const string SelectorKey = "Selector";
        const string ButtonKey = "Button";

        public BootstrapSchedulerViewSelectorCssClasses(ASPxWebControl control) : base(control) { }

        [NotifyParentProperty(true)]
        [Description("")]
        [Localizable(false)]
        [DefaultValue("")]
        [AutoFormatEnable]
        public override string Control {
            get { return GetCssClass(SelectorKey); }
            set { SetCssClass(SelectorKey, value); }
        }

        [Description("")]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        public string Button {
            get { return GetCssClass(ButtonKey); }
            set { SetCssClass(ButtonKey, value); }
        }

        /// <summary>
        /// Only the selector gets a default, dxbs-sc-vs. "Button" is registered below but has no
        /// default value.
        /// </summary>
        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            base.PopulateDefaultCssClasses(cssClasses);
            cssClasses.Add(SelectorKey, SchedulerViewSelectorSystemCssClass);
        }

        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string>() {
                SelectorKey, ButtonKey
            });
        }

        /// <summary>
        /// The root selector uses the same three-argument render form as the other scheduler sets.
        /// </summary>
        protected internal override string GetControlCssClassForRender() {
            return GetCssClassForRender(SelectorKey, true, true);
        }

        protected internal string GetButtonCssClassForRender() {
            return GetCssClassForRender(ButtonKey);
        }
    }

    /// <summary>
    /// Adds no keys or defaults of its own. Each property forwards to a member inherited from
    /// BootstrapEditorCssClassesBase, so all values are stored by that base.
    /// </summary>
    public class BootstrapButtonEditCssClasses : BootstrapEditorCssClassesBase {
        public BootstrapButtonEditCssClasses(ASPxWebControl control) : base(control) { }

        /// <summary>
        /// The root Control class reads and writes the inherited ButtonEdit property. Callers
        /// holding this object through a base-class reference still reach this override.
        /// </summary>
        [DefaultValue("")]
        [NotifyParentProperty(true)]
        [Description("Gets or sets the name of a CSS class applied to the Button Edit control's root element.")]
        [AutoFormatEnable]
        [Localizable(false)]
        public override string Control {
            get { return ButtonEdit; }
            set { ButtonEdit = value; }
        }

        [DefaultValue("")]
        [NotifyParentProperty(true)]
        [Description("Gets or sets the name of a CSS class applied to a button element.")]
        [AutoFormatEnable]
        [Localizable(false)]
        public string Button {
            get { return ButtonEditButton; }
            set { ButtonEditButton = value; }
        }

        [Description("Gets or sets the name of a CSS class applied to the Clear button element.")]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        [Localizable(false)]
        public string ClearButton {
            get { return ButtonEditClearButton; }
            set { ButtonEditClearButton = value; }
        }

        /// <summary>
        /// new hides the inherited NullText and gives it its own attributes. Both get and set go to
        /// base.NullText, so both names share one value.
        /// </summary>
        [Localizable(false)]
        [Description("Gets or sets the name of a CSS class applied to the Null Text element.")]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        public new string NullText {
            get { return base.NullText; }
            set { base.NullText = value; }
        }

        /// <summary>
        /// Re-declares the inherited IconEllipsis with its own attributes, while the value stays in
        /// the base property.
        /// </summary>
        [Description("The CSS class of an icon displayed by an editor's ellipsis button.")]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        [Localizable(false)]
        public new string IconEllipsis {
            get { return base.IconEllipsis; }
            set { base.IconEllipsis = value; }
        }

        [NotifyParentProperty(true)]
        [Description("The CSS class of an icon displayed by an editor's Clear button.")]
        [DefaultValue("")]
        [AutoFormatEnable]
        [Localizable(false)]
        public new string IconClearButton {
            get { return base.IconClearButton; }
            set { base.IconClearButton = value; }
        }
    }

    /// <summary>
    /// Extends the button-edit set with combo-box names that forward to inherited members.
    /// </summary>
    public class BootstrapComboBoxCssClasses : BootstrapButtonEditCssClasses {
        public BootstrapComboBoxCssClasses(ASPxWebControl control) : base(control) { }

        /// <summary>
        /// This Control uses new instead of override. A reference typed as
        /// BootstrapComboBoxCssClasses reads and writes ComboBox, but a reference typed as
        /// BootstrapButtonEditCssClasses or BootstrapCssClasses still calls the override above and
        /// gets ButtonEdit.
        /// </summary>
        [NotifyParentProperty(true)]
        [Description("Gets or sets the name of a CSS class applied to the Combo Box control's root element.")]
        [Localizable(false)]
        [DefaultValue("")]
        [AutoFormatEnable]
        public new string Control {
            get { return ComboBox; }
            set { ComboBox = value; }
        }

        [Description("Gets or sets the name of a CSS class applied to the dropdown list box element.")]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        public new string ListBox {
            get { return base.ListBox; }
            set { base.ListBox = value; }
        }

        /// <summary>
        /// Exposes the inherited ListBoxItem property under the public name Item. Both names read
        /// and write the same value.
        /// </summary>
        [AutoFormatEnable]
        [Description("Gets or sets the name of a CSS class applied to a list item element.")]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [Localizable(false)]
        public new string Item {
            get { return ListBoxItem; }
            set { ListBoxItem = value; }
        }

        /// <summary>
        /// Forwards to the inherited IconDropDownButton, adding only its own attribute set.
        /// </summary>
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        [Description("The CSS class of an icon displayed by the dropdown button.")]
        public new string IconDropDownButton {
            get { return base.IconDropDownButton; }
            set { base.IconDropDownButton = value; }
        }
    }

    /// <summary>
    /// Extends the combo-box set with one keyed entry, "Edit", which is the root class of the
    /// scheduler time zone editor.
    /// </summary>
    public class BootstrapSchedulerTimeZoneEditCssClasses : BootstrapComboBoxCssClasses {
        const string SchedulerTimeZoneEditSystemCssClass = "dxbs-sc-tze";

        const string EditKey = "Edit";

        public BootstrapSchedulerTimeZoneEditCssClasses(ASPxWebControl control) : base(control) { }

        /// <summary>
        /// Hides the combo box's new Control a second time, so this type's Control is stored under
        /// "Edit". Along the chain, the name Control therefore addresses ButtonEdit, ComboBox or
        /// the "Edit" entry, depending on the static type of the reference used to reach it.
        /// </summary>
        [DefaultValue("")]
        [NotifyParentProperty(true)]
        [AutoFormatEnable]
        [Localizable(false)]
        public new string Control {
            get { return GetCssClass(EditKey); }
            set { SetCssClass(EditKey, value); }
        }
        
        /// <summary>
        /// Because Control no longer maps to ComboBox in this type, this re-declared property is
        /// the way to reach the inherited ComboBox class from here.
        /// </summary>
        [NotifyParentProperty(true)]
        [DefaultValue("")]
        [AutoFormatEnable]
        [Localizable(false)]
        public new string ComboBox {
            get { return base.ComboBox; }
            set { base.ComboBox = value; }
        }

        /// <summary>
        /// These attributes hide Caption from the property grid and IntelliSense and keep the
        /// designer from serializing it. The getter and setter still forward to base.Caption, so a
        /// value assigned in code is still stored.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string Caption {
            get { return base.Caption; }
            set { base.Caption = value; }
        }

        /// <summary>
        /// Hidden from the designer and IntelliSense in the same way as Caption, and it still
        /// forwards to the inherited ClearButton value.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string ClearButton {
            get { return base.ClearButton; }
            set { base.ClearButton = value; }
        }

        /// <summary>
        /// Hidden the same way. The inherited icon class for the clear button is still read and
        /// written through base.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string IconClearButton {
            get { return base.IconClearButton; }
            set { base.IconClearButton = value; }
        }

        /// <summary>
        /// Hidden the same way, and it still forwards to base.IconEllipsis.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string IconEllipsis {
            get { return base.IconEllipsis; }
            set { base.IconEllipsis = value; }
        }

        /// <summary>
        /// Hidden the same way, and it still forwards to base.NullText, the value that the
        /// button-edit set's own NullText also uses.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public new string NullText {
            get { return base.NullText; }
            set { base.NullText = value; }
        }

        /// <summary>
        /// All combo-box and button-edit defaults are added first, so "Edit" must not be a key
        /// anywhere in that base chain, or Dictionary.Add throws ArgumentException.
        /// </summary>
        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            base.PopulateDefaultCssClasses(cssClasses);
            cssClasses.Add(EditKey, SchedulerTimeZoneEditSystemCssClass);
        }

        /// <summary>
        /// Registers only the one new key, after everything the base chain lists.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string>() {
                EditKey
            });
        }

        /// <summary>
        /// The root element renders from the "Edit" entry, seeded with dxbs-sc-tze, instead of the
        /// ComboBox or ButtonEdit values, using the same two true flags as the other scheduler
        /// sets.
        /// </summary>
        protected internal override string GetControlCssClassForRender() {
            return GetCssClassForRender(EditKey, true, true);
        }
    }
}
