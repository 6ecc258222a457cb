/*
 * Maps the fourteen dependency properties of SpellingSettings onto typed style members, each in
 * two forms. The plain member forwards to GetValue<T> with the dependency property and the owner
 * type SpellingSettings, and to SetValue on write. The matching _Source member exchanges a
 * MarkupExtension through GetSource_ and SetSource on the same dependency property. Both members
 * of a pair carry identical DXTypedStyleDescription arguments, so the description ties both to one
 * property name. The class derives directly from TypedStyleBase and, unlike the control styles
 * here, has no GetTargetType override.
 */
using System;
namespace DevExpress.Xpf.SpellChecker.TypedStyles {
    public class SpellingSettingsStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
        /// <summary>
        /// CheckAsYouType is a plain bool, so a style can only switch it on or off; compare the
        /// DefaultBoolean members below.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "CheckAsYouType")]
        public bool CheckAsYouType {
            get { return GetValue<bool>(SpellingSettings.CheckAsYouTypeProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.CheckAsYouTypeProperty, value); }
        }
        /// <summary>
        /// The _Source getter returns a MarkupExtension from GetSource_ for CheckAsYouTypeProperty,
        /// not a bool, so code reading it cannot treat the result as the checking flag.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "CheckAsYouType")]
        public System.Windows.Markup.MarkupExtension CheckAsYouType_Source {
            get { return GetSource_(SpellingSettings.CheckAsYouTypeProperty); }
            set { SetSource(SpellingSettings.CheckAsYouTypeProperty, value); }
        }
        /// <summary>
        /// Culture takes a CultureInfo reference, and the setter hands it to SetValue as given,
        /// with no null or culture check in this member.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "Culture")]
        public System.Globalization.CultureInfo Culture {
            get { return GetValue<System.Globalization.CultureInfo>(SpellingSettings.CultureProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.CultureProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "Culture")]
        public System.Windows.Markup.MarkupExtension Culture_Source {
            get { return GetSource_(SpellingSettings.CultureProperty); }
            set { SetSource(SpellingSettings.CultureProperty, value); }
        }
        /// <summary>
        /// The member shares its name with its type. Inside the getter, DictionarySourceCollection
        /// in the type-argument position resolves to the type, because C# looks up only types and
        /// namespaces there.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "DictionarySourceCollection")]
        public DictionarySourceCollection DictionarySourceCollection {
            get { return GetValue<DictionarySourceCollection>(SpellingSettings.DictionarySourceCollectionProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.DictionarySourceCollectionProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "DictionarySourceCollection")]
        public System.Windows.Markup.MarkupExtension DictionarySourceCollection_Source {
            get { return GetSource_(SpellingSettings.DictionarySourceCollectionProperty); }
            set { SetSource(SpellingSettings.DictionarySourceCollectionProperty, value); }
        }
        /// <summary>
        /// IgnoreEmails and the other Ignore members use DevExpress.Utils.DefaultBoolean instead of
        /// bool, so that enum type is what passes through GetValue&lt;T&gt; and SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreEmails")]
        public DevExpress.Utils.DefaultBoolean IgnoreEmails {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreEmailsProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreEmailsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreEmails")]
        public System.Windows.Markup.MarkupExtension IgnoreEmails_Source {
            get { return GetSource_(SpellingSettings.IgnoreEmailsProperty); }
            set { SetSource(SpellingSettings.IgnoreEmailsProperty, value); }
        }
        /// <summary>
        /// IgnoreMixedCaseWords follows the same DefaultBoolean pattern on
        /// IgnoreMixedCaseWordsProperty; its _Source member below targets the same property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreMixedCaseWords")]
        public DevExpress.Utils.DefaultBoolean IgnoreMixedCaseWords {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreMixedCaseWordsProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreMixedCaseWordsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreMixedCaseWords")]
        public System.Windows.Markup.MarkupExtension IgnoreMixedCaseWords_Source {
            get { return GetSource_(SpellingSettings.IgnoreMixedCaseWordsProperty); }
            set { SetSource(SpellingSettings.IgnoreMixedCaseWordsProperty, value); }
        }
        /// <summary>
        /// IgnoreRepeatedWords works as above, keyed by IgnoreRepeatedWordsProperty. When renaming,
        /// keep the attribute name, member name and dependency property in step.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreRepeatedWords")]
        public DevExpress.Utils.DefaultBoolean IgnoreRepeatedWords {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreRepeatedWordsProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreRepeatedWordsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreRepeatedWords")]
        public System.Windows.Markup.MarkupExtension IgnoreRepeatedWords_Source {
            get { return GetSource_(SpellingSettings.IgnoreRepeatedWordsProperty); }
            set { SetSource(SpellingSettings.IgnoreRepeatedWordsProperty, value); }
        }
        /// <summary>
        /// IgnoreUpperCaseWords reads and writes IgnoreUpperCaseWordsProperty, with
        /// SpellingSettings as the owner type in both the attribute and the GetValue call.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreUpperCaseWords")]
        public DevExpress.Utils.DefaultBoolean IgnoreUpperCaseWords {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreUpperCaseWordsProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreUpperCaseWordsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreUpperCaseWords")]
        public System.Windows.Markup.MarkupExtension IgnoreUpperCaseWords_Source {
            get { return GetSource_(SpellingSettings.IgnoreUpperCaseWordsProperty); }
            set { SetSource(SpellingSettings.IgnoreUpperCaseWordsProperty, value); }
        }
        /// <summary>
        /// IgnoreUri and IgnoreUrls below address separate dependency properties, IgnoreUriProperty
        /// and IgnoreUrlsProperty, so at this level setting one does not write the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreUri")]
        public DevExpress.Utils.DefaultBoolean IgnoreUri {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreUriProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreUriProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreUri")]
        public System.Windows.Markup.MarkupExtension IgnoreUri_Source {
            get { return GetSource_(SpellingSettings.IgnoreUriProperty); }
            set { SetSource(SpellingSettings.IgnoreUriProperty, value); }
        }
        /// <summary>
        /// Obsolete makes any use of IgnoreUrls a compiler warning, Browsable(false) hides it from
        /// property grids, and EditorBrowsable(Never) hides it from code completion. It still reads
        /// and writes IgnoreUrlsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreUrls")]
        [Obsolete("This method has become obsolete. Use the GetIgnoreUri method instead.")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public DevExpress.Utils.DefaultBoolean IgnoreUrls {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreUrlsProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreUrlsProperty, value); }
        }
        /// <summary>
        /// The _Source companion carries the same three attributes, so it is hidden and flagged
        /// just like the typed member.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreUrls")]
        [Obsolete("This method has become obsolete. Use the GetIgnoreUri method instead.")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension IgnoreUrls_Source {
            get { return GetSource_(SpellingSettings.IgnoreUrlsProperty); }
            set { SetSource(SpellingSettings.IgnoreUrlsProperty, value); }
        }
        /// <summary>
        /// IgnoreWordsWithNumbers returns to the standard DefaultBoolean pair, with no hiding
        /// attributes.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreWordsWithNumbers")]
        public DevExpress.Utils.DefaultBoolean IgnoreWordsWithNumbers {
            get { return GetValue<DevExpress.Utils.DefaultBoolean>(SpellingSettings.IgnoreWordsWithNumbersProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.IgnoreWordsWithNumbersProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "IgnoreWordsWithNumbers")]
        public System.Windows.Markup.MarkupExtension IgnoreWordsWithNumbers_Source {
            get { return GetSource_(SpellingSettings.IgnoreWordsWithNumbersProperty); }
            set { SetSource(SpellingSettings.IgnoreWordsWithNumbersProperty, value); }
        }
        /// <summary>
        /// ShowSpellCheckMenu is the second plain bool here, alongside CheckAsYouType.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "ShowSpellCheckMenu")]
        public bool ShowSpellCheckMenu {
            get { return GetValue<bool>(SpellingSettings.ShowSpellCheckMenuProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.ShowSpellCheckMenuProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "ShowSpellCheckMenu")]
        public System.Windows.Markup.MarkupExtension ShowSpellCheckMenu_Source {
            get { return GetSource_(SpellingSettings.ShowSpellCheckMenuProperty); }
            set { SetSource(SpellingSettings.ShowSpellCheckMenuProperty, value); }
        }
        /// <summary>
        /// The type is written as DevExpress.Xpf.SpellChecker.SpellChecker. Its simple name is the
        /// same as this member's name and as the namespace segment above TypedStyles, so keep the
        /// full form when editing.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "SpellChecker")]
        public DevExpress.Xpf.SpellChecker.SpellChecker SpellChecker {
            get { return GetValue<DevExpress.Xpf.SpellChecker.SpellChecker>(SpellingSettings.SpellCheckerProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.SpellCheckerProperty, value); }
        }
        /// <summary>
        /// SpellChecker_Source lets the checker instance come from a markup extension instead of a
        /// direct object reference.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "SpellChecker")]
        public System.Windows.Markup.MarkupExtension SpellChecker_Source {
            get { return GetSource_(SpellingSettings.SpellCheckerProperty); }
            set { SetSource(SpellingSettings.SpellCheckerProperty, value); }
        }
        /// <summary>
        /// UnderlineColor is a System.Windows.Media.Color, a struct, so the getter yields a copy of
        /// the value rather than a shared reference.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "UnderlineColor")]
        public System.Windows.Media.Color UnderlineColor {
            get { return GetValue<System.Windows.Media.Color>(SpellingSettings.UnderlineColorProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.UnderlineColorProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "UnderlineColor")]
        public System.Windows.Markup.MarkupExtension UnderlineColor_Source {
            get { return GetSource_(SpellingSettings.UnderlineColorProperty); }
            set { SetSource(SpellingSettings.UnderlineColorProperty, value); }
        }
        /// <summary>
        /// UnderlineStyle is typed with the fully qualified
        /// DevExpress.Xpf.SpellChecker.UnderlineStyle, whose simple name matches the member's.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "UnderlineStyle")]
        public DevExpress.Xpf.SpellChecker.UnderlineStyle UnderlineStyle {
            get { return GetValue<DevExpress.Xpf.SpellChecker.UnderlineStyle>(SpellingSettings.UnderlineStyleProperty, typeof(SpellingSettings)); }
            set { SetValue(SpellingSettings.UnderlineStyleProperty, value); }
        }
        /// <summary>
        /// Last pair: UnderlineStyle_Source exchanges a MarkupExtension on UnderlineStyleProperty
        /// through GetSource_ and SetSource.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(SpellingSettings), "UnderlineStyle")]
        public System.Windows.Markup.MarkupExtension UnderlineStyle_Source {
            get { return GetSource_(SpellingSettings.UnderlineStyleProperty); }
            set { SetSource(SpellingSettings.UnderlineStyleProperty, value); }
        }
    }
}
