/*
 * Configures the Bootstrap tag box by extending the token-box properties. The tag-named members
 * AllowCustomTags, CaseSensitiveTags, Tags and IconCssClassField store nothing themselves: they
 * read and write the token and image members of the base, and those base members are re-declared
 * hidden. The protected Create overrides are the factory hooks through which the base obtains
 * Bootstrap buttons, validation, help text, caption, list box, editors factory, tokens and client
 * events. The typed getters cast those base objects back, so they rely on these factories. Setting
 * DropDownStyleInternal also resets DataSecurityMode. Assign and GetStateManagedObjects extend
 * copying and view state to DropDownAutoWidth and the lazily created SettingsBootstrap.
 */
using System;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using System.Drawing.Design;
using DevExpress.Data.Utils;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web.Localization;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapTagBoxProperties : TokenBoxProperties {
		/// <summary>
		/// Stays null until SettingsBootstrap is first read. Assign and GetStateManagedObjects both
		/// read SettingsBootstrap, so either call creates it.
		/// </summary>
		private BootstrapTagBoxBootstrapSpecificSettings settingsBootstrap;
		public BootstrapTagBoxProperties() : base() { }
		public BootstrapTagBoxProperties(IPropertiesOwner owner) : base(owner) { }
		/// <summary>
		/// AllowCustomTags reads and writes AllowCustomTokens. That member is hidden further down,
		/// so designers show only the tag name while both names share one value.
		/// </summary>
		[DefaultValue(false), LocalizableAttribute(false), AutoFormatDisable]
		[DevExpressWebBootstrapLocalizedDescription("TagBoxAllowCustomTags"), NotifyParentProperty(true)]
		public bool AllowCustomTags { get { return AllowCustomTokens; } set { AllowCustomTokens = value; } }
		/// <summary>
		/// Re-declared with new only to attach the Bootstrap description and designer attributes;
		/// the value is read from and written to the base unchanged.
		/// </summary>
		[Themeable(false), DefaultValue(DefaultBoolean.Default)]
		[AutoFormatDisable]
		[NotifyParentProperty(true), DevExpressWebBootstrapLocalizedDescription("TagBoxEnableSynchronization")]
		public new DefaultBoolean EnableSynchronization { get { return base.EnableSynchronization; } set { base.EnableSynchronization = value; } }
		/// <summary>
		/// CaseSensitiveTags forwards to CaseSensitiveTokens and declares true as its designer
		/// default.
		/// </summary>
		[AutoFormatDisable]
		[NotifyParentProperty(true), DefaultValue(true), DevExpressWebBootstrapLocalizedDescription("TagBoxCaseSensitiveTags")]
		public bool CaseSensitiveTags { get { return CaseSensitiveTokens; } set { CaseSensitiveTokens = value; } }
		/// <summary>
		/// The getter casts the base token collection to BootstrapTagCollection, which holds
		/// because CreateTokens supplies that type. BootstrapTagCollectionConverter lets the
		/// designer write the tags as a string-array constructor call.
		/// </summary>
		[Editor("System.Windows.Forms.Design.StringCollectionEditor, System.Design", "System.Drawing.Design.UITypeEditor,System.Drawing"), TypeConverter(typeof(BootstrapTagCollectionConverter)), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
		[DevExpressWebBootstrapLocalizedDescription("TagBoxTags"), NotifyParentProperty(true), AutoFormatDisable]
		public BootstrapTagCollection Tags { get { return (BootstrapTagCollection)base.Tokens; } set { base.Tokens = value; } }
		/// <summary>
		/// There is no setter. The object is created on first read with this instance as owner, and
		/// Assign copies into it, so callers always work on the same settings object.
		/// </summary>
		[AutoFormatEnable, DevExpressWebBootstrapLocalizedDescription("TagBoxSettingsBootstrap"), Category("Appearance"), PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
		public BootstrapTagBoxBootstrapSpecificSettings SettingsBootstrap {
			get {
				if(settingsBootstrap == null) {
					settingsBootstrap = new BootstrapTagBoxBootstrapSpecificSettings(this);
				}
				return settingsBootstrap;
			}
		}
		/// <summary>
		/// The cast relies on CreateValidationSettings returning Bootstrap validation settings; a
		/// base object of another type would make this getter throw.
		/// </summary>
		[DevExpressWebBootstrapLocalizedDescription("ControlValidationSettings"), PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Validation"), NotifyParentProperty(true), AutoFormatEnable]
		public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }
		/// <summary>
		/// The cast relies on CreateHelpTextSettings, which returns BootstrapTextEditHelpSettings.
		/// </summary>
		[DevExpressWebBootstrapLocalizedDescription("ControlHelpTextSettings"), PersistenceMode(PersistenceMode.InnerProperty), Category("Settings"), NotifyParentProperty(true), AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapTextEditHelpSettings HelpTextSettings { get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; } }
		/// <summary>
		/// This is a direct cast, so the getter throws InvalidCastException if the base item
		/// collection is not a BootstrapListEditItemCollection.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), ThemeableAttribute(false)]
		[AutoFormatDisable, NotifyParentProperty(true), DevExpressWebBootstrapLocalizedDescription("ControlItems")]
		[Editor("DevExpress.Web.Bootstrap.Design.BootstrapColumnsPropertiesCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapListEditItemCollection Items { get { return (BootstrapListEditItemCollection)base.Items; } }
		/// <summary>
		/// This uses as rather than a cast, so it returns null instead of throwing when the base
		/// events are of another type. CreateClientSideEvents supplies
		/// BootstrapTagBoxClientSideEvents.
		/// </summary>
		[DevExpressWebBootstrapLocalizedDescription("TagBoxClientSideEvents"), NotifyParentProperty(true), Themeable(false)]
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatDisable, MergableProperty(false)]
		public new BootstrapTagBoxClientSideEvents ClientSideEvents { get { return base.ClientSideEvents as BootstrapTagBoxClientSideEvents; } }
		/// <summary>
		/// IconCssClassField is stored in ImageUrlField, which is also re-declared hidden below, so
		/// setting either name changes the same value.
		/// </summary>
		[DefaultValue(""), Category("Data"), AutoFormatDisable, DevExpressWebBootstrapLocalizedDescription("TagBoxIconCssClassField"), LocalizableAttribute(false)]
		[NotifyParentProperty(true), Themeable(false), TypeConverter("DevExpress.Web.Design.EditPropertiesDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
		public string IconCssClassField { get { return base.ImageUrlField; } set { base.ImageUrlField = value; } }
		/// <summary>
		/// DropDownAutoWidth is kept in the property bag with true as its default. Unlike
		/// TagRenderOption, its setter does not call Changed().
		/// </summary>
		[Category("Layout"), AutoFormatEnable, NotifyParentProperty(true), DefaultValue(true), DevExpressWebBootstrapLocalizedDescription("BootstrapTagBoxDropDownAutoWidth")]
		public bool DropDownAutoWidth {
			get { return GetBoolProperty("DropDownAutoWidth", true); }
			set { SetBoolProperty("DropDownAutoWidth", true, value); }
		}
		#region hidden
		/// <summary>
		/// CaptionSettings is protected internal, so it is not public, yet it is marked for
		/// inner-property persistence. It reads CaptionSettingsInternal and relies on
		/// CreateCaptionSettings returning BootstrapEditorCaptionSettings.
		/// </summary>
		[AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)]
		protected internal new BootstrapEditorCaptionSettings CaptionSettings {
			get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; }
		}
		/// <summary>
		/// From here to the end of the region, each member is marked Browsable(false),
		/// EditorBrowsable Never and hidden from designer serialization. Code can still use these
		/// members, but property grids, IntelliSense and markup persistence do not show them. Each
		/// member forwards to, or casts, the base value.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditStyleBase Style { get { return base.Style; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new HelpTextStyle HelpTextStyle { get { return base.HelpTextStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool EnableFocusedStyle { get { return base.EnableFocusedStyle; } set { base.EnableFocusedStyle = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override EditorDecorationStyle NullTextStyle { get { return base.NullTextStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new int Spacing { get { return base.Spacing; } set { base.Spacing = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditButtonStyle ClearButtonStyle { get { return base.ClearButtonStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ExtendedStyleBase TokenStyle { get { return base.TokenStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ExtendedStyleBase TokenHoverStyle { get { return base.TokenHoverStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ExtendedStyleBase TokenTextStyle { get { return base.TokenTextStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ExtendedStyleBase TokenBoxInputStyle { get { return base.TokenBoxInputStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ExtendedStyleBase TokenRemoveButtonStyle { get { return base.TokenRemoveButtonStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ExtendedStyleBase TokenRemoveButtonHoverStyle { get { return base.TokenRemoveButtonHoverStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), PersistenceMode(PersistenceMode.Attribute), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new ButtonImageProperties ButtonEditEllipsisImage { get { return base.ButtonEditEllipsisImage; } }
		/// <summary>
		/// DataSecurityMode can still be set from code, but each set of DropDownStyleInternal
		/// overwrites it through OnDropDownStyleChanged.
		/// </summary>
		[PersistenceMode(PersistenceMode.Attribute), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DataSecurityMode DataSecurityMode { get { return base.DataSecurityMode; } set { base.DataSecurityMode = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ListBoxItemStyle ItemStyle { get { return base.ItemStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AppearanceStyleBase ListBoxStyle { get { return base.ListBoxStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CustomButtonsPosition CustomButtonsPosition { get { return base.CustomButtonsPosition; } set { base.CustomButtonsPosition = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties ItemImage { get { return base.ItemImage; } }
		/// <summary>
		/// This hidden name is the same value exposed publicly as IconCssClassField.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string ImageUrlField { get { return base.ImageUrlField; } set { base.ImageUrlField = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit Height { get { return base.Height; } set { base.Height = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool Native { get { return base.Native; } set { base.Native = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new Unit DropDownHeight { get { return base.DropDownHeight; } set { base.DropDownHeight = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit DropDownWidth { get { return base.DropDownWidth; } set { base.DropDownWidth = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new AnimationType AnimationType { get { return base.AnimationType; } set { base.AnimationType = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new PopupHorizontalAlign PopupHorizontalAlign { get { return base.PopupHorizontalAlign; } set { base.PopupHorizontalAlign = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new PopupVerticalAlign PopupVerticalAlign { get { return base.PopupVerticalAlign; } set { base.PopupVerticalAlign = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DefaultBoolean RenderIFrameForPopupElements { get { return base.RenderIFrameForPopupElements; } set { base.RenderIFrameForPopupElements = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowShadow { get { return base.ShowShadow; } set { base.ShowShadow = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit DisplayImageSpacing { get { return base.DisplayImageSpacing; } set { base.DisplayImageSpacing = value; } }
		/// <summary>
		/// The Buttons, ClearButton and DropDownButton casts rely on CreateButtons,
		/// CreateClearButton and CreateDropDownButton returning Bootstrap types.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		[AutoFormatDisable]
		public new BootstrapEditButtonCollection Buttons { get { return (BootstrapEditButtonCollection)base.Buttons; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[AutoFormatDisable]
		public new BootstrapClearButton ClearButton { get { return (BootstrapClearButton)base.ClearButton; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DefaultValue((string)null)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public new BootstrapDropDownButton DropDownButton { get { return (BootstrapDropDownButton)base.DropDownButton; } }
		/// <summary>
		/// Tokens, AllowCustomTokens and CaseSensitiveTokens are hidden because Tags,
		/// AllowCustomTags and CaseSensitiveTags expose the same values under tag names.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[AutoFormatDisable]
		public new TokenCollection Tokens { get { return base.Tokens; } set { base.Tokens = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[AutoFormatDisable]
		public new bool AllowCustomTokens { get { return base.AllowCustomTokens; } set { base.AllowCustomTokens = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[AutoFormatDisable]
		public new bool CaseSensitiveTokens { get { return base.CaseSensitiveTokens; } set { base.CaseSensitiveTokens = value; } }
		#endregion
		/// <summary>
		/// This instance is passed as owner, and the returned type is the one the Tags getter casts
		/// to.
		/// </summary>
		protected override TokenCollection CreateTokens() {
			return new BootstrapTagCollection(this);
		}
		/// <summary>
		/// Unlike the other factories, which pass this, validation settings are created for Owner
		/// cast to IPropertiesOwner. The explicit cast throws if Owner does not implement that
		/// interface.
		/// </summary>
		protected override ValidationSettings CreateValidationSettings() {
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings((IPropertiesOwner)Owner);
		}
		protected override TextEditHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapTextEditHelpSettings(this);
		}
		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}
		protected override EditButtonCollection CreateButtons() {
			return new BootstrapEditButtonCollection(this);
		}
		protected override DropDownButton CreateDropDownButton() {
			return new BootstrapDropDownButton(this);
		}
		protected override ClearButton CreateClearButton() {
			return new BootstrapClearButton(this);
		}
		/// <summary>
		/// The list box properties get this instance as owner, so the drop-down list uses Bootstrap
		/// list box properties.
		/// </summary>
		protected override ComboBoxListBoxProperties CreateListBoxProperties() {
			return new BootstrapComboBoxListBoxProperties((IPropertiesOwner)this);
		}
		protected override EditorsFactory CreateEditorsFactory() {
			return new Internal.BootstrapEditorsFactory();
		}
		/// <summary>
		/// The ClientSideEvents getter depends on this type, and so does TagsChanged, which is
		/// reached through it.
		/// </summary>
		protected override EditClientSideEventsBase CreateClientSideEvents() {
			return new BootstrapTagBoxClientSideEvents(this);
		}
		/// <summary>
		/// This override declares DropDownList as the stored default. The setter stores the value
		/// before calling OnDropDownStyleChanged, so that method reads the new style.
		/// </summary>
		protected internal override DropDownStyle DropDownStyleInternal {
			get { return (DropDownStyle)GetEnumProperty("DropDownStyleInternal", DropDownStyle.DropDownList); }
			set {
				SetEnumProperty("DropDownStyleInternal", DropDownStyle.DropDownList, value);
				OnDropDownStyleChanged();
			}
		}
		/// <summary>
		/// DropDownList maps to DataSecurityMode.Strict, and any other style maps to Default. For
		/// example, setting DropDownStyleInternal to DropDownList and then to DropDown leaves
		/// DataSecurityMode at Default. To get a different mode, set DataSecurityMode after the
		/// style.
		/// </summary>
		protected override void OnDropDownStyleChanged() {
			DataSecurityMode = DropDownStyleInternal == DropDownStyle.DropDownList ? DataSecurityMode.Strict : DataSecurityMode.Default;
		}
		/// <summary>
		/// The base copy runs first. The Bootstrap-only values are copied only from another
		/// BootstrapTagBoxProperties; any other source leaves them unchanged.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapTagBoxProperties assignSource = source as BootstrapTagBoxProperties;
			if(assignSource != null) {
				DropDownAutoWidth = assignSource.DropDownAutoWidth;
				// The settings are copied into this instance's own object rather than sharing the
				// source's. Reading the source's SettingsBootstrap creates it there if needed.
				SettingsBootstrap.Assign(assignSource.SettingsBootstrap);
			}
		}
		/// <summary>
		/// SettingsBootstrap is appended to the base objects so its TagRenderOption takes part in
		/// view-state tracking. Reading it here also creates it if it did not exist yet.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), SettingsBootstrap);
		}
	}
}
