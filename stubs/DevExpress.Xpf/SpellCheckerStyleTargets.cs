// Stand-in for the outside WPF controls library (SpellChecker): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.SpellChecker {
	public partial class DictionarySourceCollection {
	}
	public partial class SpellChecker {
	}
	public partial class SpellingSettings : global::System.Windows.DependencyObject {
		/// <summary>
		/// No metadata or change callback is passed, and no static Get or Set accessors are
		/// declared. So in this stub an attached value such as CheckAsYouType is only stored,
		/// defaulting to false or null. In the library, setting CheckAsYouType to true on an editor
		/// turns on spell checking as the user types.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CheckAsYouTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("CheckAsYouType", typeof(bool), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty CultureProperty = global::System.Windows.DependencyProperty.RegisterAttached("Culture", typeof(global::System.Globalization.CultureInfo), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty DictionarySourceCollectionProperty = global::System.Windows.DependencyProperty.RegisterAttached("DictionarySourceCollection", typeof(global::DevExpress.Xpf.SpellChecker.DictionarySourceCollection), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty IgnoreEmailsProperty = global::System.Windows.DependencyProperty.RegisterAttached("IgnoreEmails", typeof(object), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty IgnoreMixedCaseWordsProperty = global::System.Windows.DependencyProperty.RegisterAttached("IgnoreMixedCaseWords", typeof(object), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty IgnoreRepeatedWordsProperty = global::System.Windows.DependencyProperty.RegisterAttached("IgnoreRepeatedWords", typeof(object), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty IgnoreUpperCaseWordsProperty = global::System.Windows.DependencyProperty.RegisterAttached("IgnoreUpperCaseWords", typeof(object), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty IgnoreUriProperty = global::System.Windows.DependencyProperty.RegisterAttached("IgnoreUri", typeof(object), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty IgnoreUrlsProperty = global::System.Windows.DependencyProperty.RegisterAttached("IgnoreUrls", typeof(object), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty IgnoreWordsWithNumbersProperty = global::System.Windows.DependencyProperty.RegisterAttached("IgnoreWordsWithNumbers", typeof(object), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty ShowSpellCheckMenuProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowSpellCheckMenu", typeof(bool), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty SpellCheckerProperty = global::System.Windows.DependencyProperty.RegisterAttached("SpellChecker", typeof(global::DevExpress.Xpf.SpellChecker.SpellChecker), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty UnderlineColorProperty = global::System.Windows.DependencyProperty.RegisterAttached("UnderlineColor", typeof(global::System.Windows.Media.Color), typeof(SpellingSettings));
		public static readonly global::System.Windows.DependencyProperty UnderlineStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("UnderlineStyle", typeof(global::DevExpress.Xpf.SpellChecker.UnderlineStyle), typeof(SpellingSettings));
	}
	public partial class UnderlineStyle {
	}
}
namespace DevExpress.Xpf.SpellChecker.Forms {
	public partial class CustomDictionaryControl : global::DevExpress.Xpf.SpellChecker.Forms.SpellCheckerControlBase {
		public static readonly global::System.Windows.DependencyProperty CancelCommandProperty = global::System.Windows.DependencyProperty.Register("CancelCommand", typeof(global::System.Windows.Input.ICommand), typeof(CustomDictionaryControl));
		public static readonly global::System.Windows.DependencyProperty OkCommandProperty = global::System.Windows.DependencyProperty.Register("OkCommand", typeof(global::System.Windows.Input.ICommand), typeof(CustomDictionaryControl));
		public static readonly global::System.Windows.DependencyProperty TextProperty = global::System.Windows.DependencyProperty.Register("Text", typeof(string), typeof(CustomDictionaryControl));
	}
	public partial class SizeLimitControl : global::System.Windows.Controls.Decorator {
		public static readonly global::System.Windows.DependencyProperty InitialHeightProperty = global::System.Windows.DependencyProperty.Register("InitialHeight", typeof(double), typeof(SizeLimitControl));
		public static readonly global::System.Windows.DependencyProperty InitialWidthProperty = global::System.Windows.DependencyProperty.Register("InitialWidth", typeof(double), typeof(SizeLimitControl));
	}
	public partial class SpellCheckerControlBase : global::System.Windows.Controls.Control {
	}
}
