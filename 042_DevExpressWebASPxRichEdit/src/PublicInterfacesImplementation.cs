using System;
using System.Collections.Generic;
using System.Collections;
using System.Linq;
using System.Web.UI;
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.Web.ASPxRichEdit.Internal;


namespace DevExpress.Web.ASPxRichEdit {
	public class ASPxRichEditNumberingSettings : DevExpress.XtraRichEdit.NumberingOptions, Internal.ISettingsWithExternalStateManager {
		private Internal.RichEditOptionsStateManager stateManager = new DevExpress.Web.ASPxRichEdit.Internal.RichEditOptionsStateManager();
		DevExpress.Web.ASPxRichEdit.Internal.RichEditOptionsStateManager ISettingsWithExternalStateManager.StateManager { get { return stateManager; } }
		#region NumberingListFormatOptions
		[
		DescriptionAttribute("Gets or sets the availability of operations with bulleted lists in the document.")]
		public override DevExpress.XtraRichEdit.DocumentCapability Bulleted {
			get { return stateManager.GetPropertyValue("Bulleted", DevExpress.XtraRichEdit.DocumentCapability.Default); }
			set { stateManager.SetPropertyValue("Bulleted", DevExpress.XtraRichEdit.DocumentCapability.Default, value); }
		}
		[
		DescriptionAttribute("Gets or sets the availability of operations with multilevel lists in the document.")]
		public override DevExpress.XtraRichEdit.DocumentCapability MultiLevel {
			get { return stateManager.GetPropertyValue("MultiLevel", DevExpress.XtraRichEdit.DocumentCapability.Default); }
			set { stateManager.SetPropertyValue("MultiLevel", DevExpress.XtraRichEdit.DocumentCapability.Default, value); }
		}
		[
		DescriptionAttribute("Gets or sets the availability of operations with simple numbered lists in the document.")]
		public override DevExpress.XtraRichEdit.DocumentCapability Simple {
			get { return stateManager.GetPropertyValue("Simple", DevExpress.XtraRichEdit.DocumentCapability.Default); }
			set { stateManager.SetPropertyValue("Simple", DevExpress.XtraRichEdit.DocumentCapability.Default, value); }
		}
		#endregion
	}


	public class ASPxRichEditCharacterFormattingDetailedSettings : DevExpress.XtraRichEdit.CharacterFormattingDetailedOptions, Internal.ISettingsWithExternalStateManager {
		private Internal.RichEditOptionsStateManager stateManager = new DevExpress.Web.ASPxRichEdit.Internal.RichEditOptionsStateManager();
		DevExpress.Web.ASPxRichEdit.Internal.RichEditOptionsStateManager ISettingsWithExternalStateManager.StateManager { get { return stateManager; } }

		#region properties

		[DefaultValue(DevExpress.XtraRichEdit.CharacterFormattingDetailedOptions.Mask.UseAll)]
		protected internal override DevExpress.XtraRichEdit.CharacterFormattingDetailedOptions.Mask Val {
			get { return stateManager.GetPropertyValue("Val", DevExpress.XtraRichEdit.CharacterFormattingDetailedOptions.Mask.UseAll); }
			set { stateManager.SetPropertyValue("Val", DevExpress.XtraRichEdit.CharacterFormattingDetailedOptions.Mask.UseAll, value); }
		}
		#endregion
	}

	/// <summary>
	/// The class that lists options implicitly affecting document content updates.
	/// </summary>
	public class ASPxRichEditAutoCorrectSettings : DevExpress.XtraRichEdit.AutoCorrectOptions, Internal.ISettingsWithExternalStateManager {
		private Internal.RichEditOptionsStateManager stateManager = new DevExpress.Web.ASPxRichEdit.Internal.RichEditOptionsStateManager();
		private ASPxRichEditAutoCorrectReplaceInfoCollectionSettings replaceTable;
		DevExpress.Web.ASPxRichEdit.Internal.RichEditOptionsStateManager ISettingsWithExternalStateManager.StateManager { get { return stateManager; } }

		public ASPxRichEditAutoCorrectSettings() {
			this.replaceTable = new ASPxRichEditAutoCorrectReplaceInfoCollectionSettings();
		}

		#region AutoBullet

		[
#if !Web_WYSIWYG
		NotifyParentProperty(true),
#endif
		DescriptionAttribute("Gets or sets whether the control should automatically create numbered or bulleted lists when certain symbols are typed."),
		DefaultValue(true)]
		public bool EnableAutomaticNumbering {
			get { return stateManager.GetPropertyValue("EnableAutomaticNumbering", true); }
			set { stateManager.SetPropertyValue("EnableAutomaticNumbering", true, value); }
		}

		[
		DescriptionAttribute("Gets or sets whether the control should correct words that start with two capital letters by changing the second letter to lowercase."),
		DefaultValue(false)]
		public override bool CorrectTwoInitialCapitals {
			get { return stateManager.GetPropertyValue("CorrectTwoInitialCapitals", false); }
			set { stateManager.SetPropertyValue("CorrectTwoInitialCapitals", false, value); }
		}

		[
		DescriptionAttribute("Gets or sets whether the control should detect URI strings and format them as hyperlinks."),
		DefaultValue(false)]
		public override bool DetectUrls {
			get { return stateManager.GetPropertyValue("DetectUrls", false); }
			set { stateManager.SetPropertyValue("DetectUrls", false, value); }
		}

		[
		DescriptionAttribute("Gets or sets whether the control should replace the typed text if it matches to one of the ASPxRichEditAutoCorrectReplaceInfoCollection dictionary's entries."),
		DefaultValue(false)]
		public override bool ReplaceTextAsYouType {
			get { return stateManager.GetPropertyValue("ReplaceTextAsYouType", false); }
			set { stateManager.SetPropertyValue("ReplaceTextAsYouType", false, value); }
		}

		[
#if !Web_WYSIWYG
		AutoFormatDisable,
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		MergableProperty(false),
#endif
		DescriptionAttribute("Provides access to options specific to the collection of ASPxRichEditAutoCorrectReplaceInfo items.")]
		public ASPxRichEditAutoCorrectReplaceInfoCollectionSettings ReplaceInfoCollectionSettings {
			get {
				return replaceTable;
			}
		}

		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool UseSpellCheckerSuggestions {
			get { return stateManager.GetPropertyValue("UseSpellCheckerSuggestions", false); }
			set {
				stateManager.SetPropertyValue("UseSpellCheckerSuggestions", false, value);
			}
		}

		public override void Assign(DevExpress.Utils.Controls.BaseOptions options) {
			base.Assign(options);
			ASPxRichEditAutoCorrectSettings other = options as ASPxRichEditAutoCorrectSettings;
			if (other != null) {
				EnableAutomaticNumbering = other.EnableAutomaticNumbering;
				CorrectTwoInitialCapitals = other.CorrectTwoInitialCapitals;
				DetectUrls = other.DetectUrls;
				ReplaceTextAsYouType = other.ReplaceTextAsYouType;
				ReplaceInfoCollectionSettings.Assign(other.ReplaceInfoCollectionSettings);
			}
		}
		#endregion
	}


	#region ASPxRichEditAutoCorrectReplaceInfoCollectionSettings
	public class ASPxRichEditAutoCorrectReplaceInfoCollectionSettings: ASPxRichEditSettingsBase {
		private ASPxRichEditAutoCorrectReplaceInfoCollection infosList;

		public ASPxRichEditAutoCorrectReplaceInfoCollectionSettings(): base() {
			this.infosList = new ASPxRichEditAutoCorrectReplaceInfoCollection();
		}

#if !Web_WYSIWYG
		[DefaultValue(false), DescriptionAttribute("Gets or sets whether to perform a case-sensitive string comparison when searching through the ASPxRichEditAutoCorrectReplaceInfoCollection's items."), AutoFormatDisable, NotifyParentProperty(true)]
#endif
		public bool CaseSensitive {
			get { return GetBoolProperty("CaseSensitive", false); }
			set { SetBoolProperty("CaseSensitive", false, value); }
		}

#if !Web_WYSIWYG
		[DescriptionAttribute("A collection of ASPxRichEditAutoCorrectReplaceInfo objects."),
		MergableProperty(false),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
#endif
		public ASPxRichEditAutoCorrectReplaceInfoCollection AutoCorrectReplaceInfoCollection {
			get {
				if(this.infosList == null)
					this.infosList = new ASPxRichEditAutoCorrectReplaceInfoCollection();
				return this.infosList;
			}
		}

		protected override System.Web.UI.IStateManager[] GetStateManagedObjects () {
			return new System.Web.UI.IStateManager[] { AutoCorrectReplaceInfoCollection };
		}
		protected internal Hashtable Serialize() {
			Hashtable result = new Hashtable();
			result["caseSensitive"] = CaseSensitive;
			result["dictionary"] = this.infosList.Serialize(CaseSensitive);
			return result;
		}
		public override void Assign(PropertiesBase options) {
			base.Assign(options);
			ASPxRichEditAutoCorrectReplaceInfoCollectionSettings collectionSettings = options as ASPxRichEditAutoCorrectReplaceInfoCollectionSettings;
			if(collectionSettings != null) {
				CaseSensitive = collectionSettings.CaseSensitive;
				AutoCorrectReplaceInfoCollection.Assign(collectionSettings.AutoCorrectReplaceInfoCollection);
			}
		}
	}

	#endregion
	#region ASPxRichEditAutoCorrectReplaceInfoCollection

	public class ASPxRichEditAutoCorrectReplaceInfoCollection: Collection<ASPxRichEditAutoCorrectReplaceInfo> {
#region Don't delete
#pragma warning disable 1591
		public override void Assign(DevExpress.Utils.IAssignableCollection source) {
			base.Assign(source);
		}
#pragma warning restore 1591
#endregion

		protected internal List<Hashtable> Serialize(bool caseSensitive) {
			List<Hashtable> result = new List<Hashtable>();

			IComparer<string> comparer = (caseSensitive ? StringComparer.Ordinal : StringComparer.OrdinalIgnoreCase);
			foreach(ASPxRichEditAutoCorrectReplaceInfo info in this.OrderBy<ASPxRichEditAutoCorrectReplaceInfo, string>(i => i.What, comparer))
				result.Add(info.Serialize());

			return result;
		}
	}
	#endregion

	#region ASPxRichEditAutoCorrectReplaceInfo
	public class ASPxRichEditAutoCorrectReplaceInfo: CollectionItem {
		public ASPxRichEditAutoCorrectReplaceInfo(): base() {}

		public ASPxRichEditAutoCorrectReplaceInfo(string what, string with) : this() {
			this.What = what;
			this.With = with;
		}


#if !Web_WYSIWYG
		[DefaultValue(""), Localizable(false), DescriptionAttribute("Gets the text to be replaced."), NotifyParentProperty(true)]
#endif
		public string What {
			get { return GetStringProperty("What", ""); }
			set { SetStringProperty("What", "", value); }
		}


#if !Web_WYSIWYG
		[DefaultValue(""), NotifyParentProperty(true), Localizable(false), DescriptionAttribute("Gets the replacement text.")]
#endif
		public string With {
			get { return GetStringProperty("With", ""); }
			set { SetStringProperty("With", "", value); }
		}


		public override void Assign(CollectionItem source) {
			base.Assign(source);
			ASPxRichEditAutoCorrectReplaceInfo infoSource = source as ASPxRichEditAutoCorrectReplaceInfo;
			if(infoSource != null) {
				this.What = infoSource.What;
				this.With = infoSource.With;
			}
		}
		protected internal Hashtable Serialize() {
			Hashtable result = new Hashtable();
			result["what"] = What;
			result["with"] = With;
			return result;
		}
	}
	#endregion
}
