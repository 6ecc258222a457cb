/*
 * Configures spell checking for the rich editor. ASPxRichEditSpellCheckerSettings holds the
 * enabled flag, two numeric limits and the culture, and it owns a dictionary collection plus an
 * ASPxRichEditOptionsSpelling object holding the word-skipping flags. Both owned objects are
 * created in the constructor, exposed without setters and listed as state-managed children. Scalar
 * values go through the base class's keyed Get/Set helpers. Assign copies the scalars through
 * their setters, so the value checks also run on copied values, and then fills the owned objects
 * through their own Assign.
 */
using System.Globalization;
using System.Web.UI;
using DevExpress.Utils;
using System.ComponentModel;
using DevExpress.Web.Internal;
using DevExpress.Web.ASPxSpellChecker;

namespace DevExpress.Web.ASPxRichEdit {
	public class ASPxRichEditSpellCheckerSettings : ASPxRichEditSettingsBase {
		/// <summary>
		/// Created once in the constructor and never reassigned, so a reference obtained from
		/// Dictionaries stays the same for the object's lifetime.
		/// </summary>
		SpellCheckerDictionaryCollection dictionaries;
		ASPxRichEditOptionsSpelling optionsSpelling;
		public ASPxRichEditSpellCheckerSettings() {
			dictionaries = new SpellCheckerDictionaryCollection();
			optionsSpelling = new ASPxRichEditOptionsSpelling();
		}
		[
		AutoFormatDisable,
		DefaultValue(false),
		NotifyParentProperty(true),
		Description("Gets or sets a the spell checking availability.")]
		public bool Enabled {
			get { return GetBoolProperty("Enabled", false); }
			set { SetBoolProperty("Enabled", false, value); }
		}
		[
		AutoFormatDisable,
		DefaultValue(4),
		NotifyParentProperty(true),
		Description("Gets or sets the parameter used to measure the proximity of words.")]
		public int LevenshteinDistance {
			get { return GetIntProperty("LevenshteinDistance", 4); }
			set {
				// Checked with CommonUtils.CheckNegativeValue before SetIntProperty runs;
				// SuggestionCount uses CheckNegativeOrZeroValue instead, so the two limits go
				// through different checks.
				CommonUtils.CheckNegativeValue(value, "LevenshteinDistance");
				SetIntProperty("LevenshteinDistance", 4, value); 
			}
		}
		[
		AutoFormatDisable,
		DefaultValue(5),
		NotifyParentProperty(true),
		Description("Gets or sets the number of suggested words displayed in the spelling form.")]
		public int SuggestionCount {
			get { return GetIntProperty("SuggestionCount", 5); }
			set {
				// The check comes before the store, and Assign copies SuggestionCount through this
				// setter, so a copied value passes the same check.
				CommonUtils.CheckNegativeOrZeroValue(value, "SuggestionCount");
				SetIntProperty("SuggestionCount", 5, value); 
			}
		}
		[
		AutoFormatDisable,
		DefaultValue(null),
		NotifyParentProperty(true),
		Description("Gets or sets the culture-specific settings of the built-in spell checker.")]
		public CultureInfo Culture {
			// Culture defaults to null in both accessors, and the stored object is cast back to
			// CultureInfo.
			get { return (CultureInfo)GetObjectProperty("Culture", null); }
			set { SetObjectProperty("Culture", null, value); }
		}
		[
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(System.Web.UI.PersistenceMode.InnerProperty),
		NotifyParentProperty(true),
		MergableProperty(false),
		Description("Provides access to a collection of dictionaries.")]
		public SpellCheckerDictionaryCollection Dictionaries {
			get { return dictionaries; }
		}
		[
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(System.Web.UI.PersistenceMode.InnerProperty),
		NotifyParentProperty(true),
		MergableProperty(false),
		Description("Provides access to basic spelling settings.")]
		public ASPxRichEditOptionsSpelling OptionsSpelling {
			get { return optionsSpelling; }
		}
		#region Assign
		/// <summary>
		/// Runs inside one BeginUpdate/EndUpdate pair. The scalars are copied through their setters
		/// first, then Dictionaries and OptionsSpelling are filled in place by their own Assign,
		/// because neither property has a setter.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			BeginUpdate();
			try {
				base.Assign(source);
				ASPxRichEditSpellCheckerSettings settings = source as ASPxRichEditSpellCheckerSettings;
				if(settings != null) {
					Enabled = settings.Enabled;
					SuggestionCount = settings.SuggestionCount;
					LevenshteinDistance = settings.LevenshteinDistance;
					Culture = settings.Culture;
					Dictionaries.Assign(settings.Dictionaries);
					OptionsSpelling.Assign(settings.OptionsSpelling);
				}
			} finally {
				EndUpdate();
			}
		}
		#endregion
		/// <summary>
		/// Lists both owned objects as this object's state-managed children; any new owned settings
		/// object would need to be added here too.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return new IStateManager[] { OptionsSpelling, Dictionaries };
		}
	}
	/// <summary>
	/// Six word-skipping flags for checking. All but IgnoreRepeatedWords default to true, and each
	/// default is written in the attribute, the getter and the setter.
	/// </summary>
	public class ASPxRichEditOptionsSpelling : ASPxRichEditSettingsBase {
		public ASPxRichEditOptionsSpelling() { }
		[
		AutoFormatDisable,
		DefaultValue(true),
		Description("Gets or sets whether words in which all letters are uppercase should be skipped during checking."),
		NotifyParentProperty(true)]
		public bool IgnoreUpperCaseWords {
			get { return GetBoolProperty("IgnoreUpperCaseWords", true); }
			set { SetBoolProperty("IgnoreUpperCaseWords", true, value); }
		}
		[
		AutoFormatDisable,
		DefaultValue(true),
		Description("Gets or sets whether the spell checker ignores words containing different case letters in positions other than the first."),
		NotifyParentProperty(true)]
		public bool IgnoreMixedCaseWords {
			get { return GetBoolProperty("IgnoreMixedCaseWords", true); }
			set { SetBoolProperty("IgnoreMixedCaseWords", true, value); }
		}
		[
		AutoFormatDisable,
		DefaultValue(true),
		Description("Gets or sets whether the spell checker ignores words that contain numbers."),
		NotifyParentProperty(true)]
		public bool IgnoreWordsWithNumbers {
			get { return GetBoolProperty("IgnoreWordsWithNumbers", true); }
			set { SetBoolProperty("IgnoreWordsWithNumbers", true, value); }
		}
		[
		AutoFormatDisable,
		DefaultValue(false),
		Description("Gets or sets whether the spell checker ignores repeated words."),
		NotifyParentProperty(true)]
		public bool IgnoreRepeatedWords {
			get { return GetBoolProperty("IgnoreRepeatedWords", false); }
			set { SetBoolProperty("IgnoreRepeatedWords", false, value); }
		}
		[
		AutoFormatDisable,
		DefaultValue(true),
		Description("Gets or sets whether email addresses should be skipped during checking."),
		NotifyParentProperty(true)]
		public bool IgnoreEmails {
			get { return GetBoolProperty("IgnoreEmails", true); }
			set { SetBoolProperty("IgnoreEmails", true, value); }
		}
		[
		AutoFormatDisable,
		DefaultValue(true),
		Description("Gets or sets whether the spell checker ignores strings which can be qualified as Uniform Resource Identifiers (URI)."),
		NotifyParentProperty(true)]
		public bool IgnoreUri {
			get { return GetBoolProperty("IgnoreUri", true); }
			set { SetBoolProperty("IgnoreUri", true, value); }
		}
		#region Assign
		/// <summary>
		/// This Assign has no update batching of its own; ASPxRichEditSpellCheckerSettings.Assign
		/// calls it within its BeginUpdate/EndUpdate pair. The copy order of the six flags does not
		/// matter, since each is stored under its own key.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			ASPxRichEditOptionsSpelling settings = source as ASPxRichEditOptionsSpelling;
			if(settings != null) {
				IgnoreMixedCaseWords = settings.IgnoreMixedCaseWords;
				IgnoreRepeatedWords = settings.IgnoreRepeatedWords;
				IgnoreUpperCaseWords = settings.IgnoreUpperCaseWords;
				IgnoreUri = settings.IgnoreUri;
				IgnoreWordsWithNumbers = settings.IgnoreWordsWithNumbers;
				IgnoreEmails = settings.IgnoreEmails;
			}
		}
		#endregion
	}
}
