/*
 * Exposes the same fourteen SpellingSettings dependency properties as SpellingSettingsStyle, but
 * on a trigger extension derived from TypedTriggerBaseExtension. Each getter calls GetValue<T>
 * with the dependency property and SpellingSettings as owner, and each setter calls SetValue.
 * There are no _Source members, so values here are given directly rather than through a markup
 * extension. Declared types, attribute names and dependency properties match the style class
 * member for member, so when adding a property to one class, check the other.
 */
using System;
namespace DevExpress.Xpf.SpellChecker.TypedStyles {
    public class SpellingSettingsTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
        /// <summary>
        /// CheckAsYouType, like ShowSpellCheckMenu, is a plain bool, while the Ignore members use
        /// DefaultBoolean.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "CheckAsYouType")]
        public bool CheckAsYouType {
            get { return GetValue<bool>(SpellingSettings.CheckAsYouTypeProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.CheckAsYouTypeProperty, value); }
        }
        /// <summary>
        /// Culture is passed to SetValue as given; CultureInfo is a reference type, so a null value
        /// reaches SetValue without a check at this level.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "Culture")]
        public System.Globalization.CultureInfo Culture {
            get { return GetValue<System.Globalization.CultureInfo>(SpellingSettings.CultureProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.CultureProperty, value); }
        }
        /// <summary>
        /// Member and type share the name DictionarySourceCollection; the generic argument resolves
        /// to the type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "DictionarySourceCollection")]
        public DictionarySourceCollection DictionarySourceCollection {
            get { return GetValue<DictionarySourceCollection>(SpellingSettings.DictionarySourceCollectionProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.DictionarySourceCollectionProperty, value); }
        }
        /// <summary>
        /// IgnoreEmails reads IgnoreEmailsProperty with SpellingSettings as the owner type, the
        /// same pair named in its attribute.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreEmails")]
        public DevExpress.Utils.DefaultBoolean IgnoreEmails {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreEmailsProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreEmailsProperty, value); }
        }
        /// <summary>
        /// IgnoreMixedCaseWords and IgnoreRepeatedWords below follow the DefaultBoolean pattern,
        /// each on its own dependency property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreMixedCaseWords")]
        public DevExpress.Utils.DefaultBoolean IgnoreMixedCaseWords {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreMixedCaseWordsProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreMixedCaseWordsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreRepeatedWords")]
        public DevExpress.Utils.DefaultBoolean IgnoreRepeatedWords {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreRepeatedWordsProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreRepeatedWordsProperty, value); }
        }
        /// <summary>
        /// IgnoreUpperCaseWords maps to IgnoreUpperCaseWordsProperty, and its DefaultBoolean type
        /// argument is kept equal to the declared type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreUpperCaseWords")]
        public DevExpress.Utils.DefaultBoolean IgnoreUpperCaseWords {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreUpperCaseWordsProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreUpperCaseWordsProperty, value); }
        }
        /// <summary>
        /// IgnoreUri and the hidden IgnoreUrls below write different dependency properties, so a
        /// trigger can set either one without touching the other here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreUri")]
        public DevExpress.Utils.DefaultBoolean IgnoreUri {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreUriProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreUriProperty, value); }
        }
        /// <summary>
        /// The attributes are listed in a different order from the style class, which changes
        /// nothing. The member is still obsolete, hidden from property grids and code completion,
        /// and bound to IgnoreUrlsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreUrls")]
        [System.ComponentModel.Browsable(false)]
        [System.Obsolete("This method has become obsolete. Use the GetIgnoreUri method instead.")]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public DevExpress.Utils.DefaultBoolean IgnoreUrls {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreUrlsProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreUrlsProperty, value); }
        }
        /// <summary>
        /// IgnoreWordsWithNumbers carries no hiding attributes and maps to
        /// IgnoreWordsWithNumbersProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreWordsWithNumbers")]
        public DevExpress.Utils.DefaultBoolean IgnoreWordsWithNumbers {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreWordsWithNumbersProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreWordsWithNumbersProperty, value); }
        }
        /// <summary>
        /// ShowSpellCheckMenu is the second bool member, keyed by ShowSpellCheckMenuProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "ShowSpellCheckMenu")]
        public bool ShowSpellCheckMenu {
            get { return GetValue<bool>(SpellingSettings.ShowSpellCheckMenuProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.ShowSpellCheckMenuProperty, value); }
        }
        /// <summary>
        /// The SpellChecker member takes a checker instance whose type is written with its full
        /// name, since that name is shared with this member and with a namespace segment.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "SpellChecker")]
        public DevExpress.Xpf.SpellChecker.SpellChecker SpellChecker {
            get { return GetValue<DevExpress.Xpf.SpellChecker.SpellChecker>(SpellingSettings.SpellCheckerProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.SpellCheckerProperty, value); }
        }
        /// <summary>
        /// UnderlineColor passes a Color struct by value to SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "UnderlineColor")]
        public System.Windows.Media.Color UnderlineColor {
            get { return GetValue<System.Windows.Media.Color>(SpellingSettings.UnderlineColorProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.UnderlineColorProperty, value); }
        }
        /// <summary>
        /// UnderlineStyle is the last member; like SpellChecker, its type is written with the full
        /// namespace.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "UnderlineStyle")]
        public DevExpress.Xpf.SpellChecker.UnderlineStyle UnderlineStyle {
            get { return GetValue<DevExpress.Xpf.SpellChecker.UnderlineStyle>(SpellingSettings.UnderlineStyleProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.UnderlineStyleProperty, value); }
        }
    }
}
