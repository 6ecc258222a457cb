/*
 * Pager settings for the Bootstrap controls, built on PagerSettingsEx, that replace each
 * navigation button and the page-size settings object with a Bootstrap subclass. The protected
 * Create… overrides make the base hold Bootstrap instances, and the properties redeclared with
 * "new" cast those instances back to the Bootstrap types, so each cast depends on its matching
 * factory override. The button classes store an icon CSS class on the image's sprite properties
 * and hide the image-related members from designers. ShowDefaultImages and ShowSeparators are
 * pinned to false. A separate settings class stores a Bootstrap sizing value and copies it in
 * Assign.
 */
using System.ComponentModel;
using System.Drawing.Design;
using System.Web.UI;
using DevExpress.Web.Internal;
using DevExpress.Web.Localization;
using DevExpress.Web.Resources;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapPagerSettings : PagerSettingsEx {
		/// <summary>
		/// Default page-number format with only the page-number placeholder, so page 3 shows as
		/// plain "3". It is used both in the DefaultValue attribute and as the fallback in the
		/// getter and setter, so the designer's idea of the default matches the stored default.
		/// </summary>
		internal const string BootstrapDefaultCurrentPageNumberFormat = "{0}";
		public BootstrapPagerSettings() {
		}
		public BootstrapPagerSettings(IPropertiesOwner owner)
			: base(owner) {
		}
		/// <summary>
		/// Redeclared with "new" to expose the Bootstrap type without changing storage. The cast
		/// succeeds only because CreateAllButtonProperties returns a BootstrapAllButtonProperties;
		/// if that override returned another type, this getter would throw InvalidCastException.
		/// InnerProperty and Content serialization make the markup and designer persist the
		/// object's members as a nested element instead of replacing the object.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), DevExpressBootstrapWebLocalizedDescription("PagerSettingsAllButton"),
		NotifyParentProperty(true), AutoFormatEnable()]
		public new BootstrapAllButtonProperties AllButton { get { return (BootstrapAllButtonProperties)base.AllButton; } }
		/// <summary>
		/// Same cast pattern as AllButton, valid because of CreateFirstButtonProperties.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), DevExpressBootstrapWebLocalizedDescription("PagerSettingsFirstPageButton"),
		NotifyParentProperty(true), AutoFormatEnable()]
		public new BootstrapFirstButtonProperties FirstPageButton { get { return (BootstrapFirstButtonProperties)base.FirstPageButton; } }
		/// <summary>
		/// Depends on CreateLastButtonProperties for the cast to succeed.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), DevExpressBootstrapWebLocalizedDescription("PagerSettingsLastPageButton"),
		NotifyParentProperty(true), AutoFormatEnable()]
		public new BootstrapLastButtonProperties LastPageButton { get { return (BootstrapLastButtonProperties)base.LastPageButton; } }
		/// <summary>
		/// Depends on CreateNextButtonProperties for the cast to succeed.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), DevExpressBootstrapWebLocalizedDescription("PagerSettingsNextPageButton"),
		NotifyParentProperty(true), AutoFormatEnable()]
		public new BootstrapNextButtonProperties NextPageButton { get { return (BootstrapNextButtonProperties)base.NextPageButton; } }
		/// <summary>
		/// Depends on CreatePrevButtonProperties for the cast to succeed.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), DevExpressBootstrapWebLocalizedDescription("PagerSettingsPreviousPageButton"),
		NotifyParentProperty(true), AutoFormatEnable()]
		public new BootstrapPrevButtonProperties PrevPageButton { get { return (BootstrapPrevButtonProperties)base.PrevPageButton; } }
		/// <summary>
		/// Depends on CreatePageSizeItemSettings returning BootstrapPageSizeItemSettings for the
		/// cast to succeed.
		/// </summary>
		[PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), DevExpressBootstrapWebLocalizedDescription("PagerSettingsPageSizeItemSettings"),
		NotifyParentProperty(true), AutoFormatEnable()]
		public new BootstrapPageSizeItemSettings PageSizeItemSettings { get { return (BootstrapPageSizeItemSettings)base.PageSizeItemSettings; } }
		[DefaultValue(BootstrapDefaultCurrentPageNumberFormat), DevExpressBootstrapWebLocalizedDescription("PagerSettingsCurrentPageNumberFormat")]
		public override string CurrentPageNumberFormat {
			// Getter and setter must use the same key and default, because both address the same
			// stored entry; a mismatch would make a set value unreadable or shift the default.
			get { return GetStringProperty("CurrentPageNumberFormat", BootstrapDefaultCurrentPageNumberFormat); }
			set { SetStringProperty("CurrentPageNumberFormat", BootstrapDefaultCurrentPageNumberFormat, value); }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool ShowDefaultImages { get { return false; } set { } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool ShowSeparators { get { return false; } set { } }
		/// <summary>
		/// Factory hook that decides the runtime type behind the AllButton property; the cast in
		/// AllButton depends on returning this subclass.
		/// </summary>
		protected override AllButtonProperties CreateAllButtonProperties(IPropertiesOwner owner) {
			return new BootstrapAllButtonProperties(owner);
		}
		protected override FirstButtonProperties CreateFirstButtonProperties(IPropertiesOwner owner) {
			return new BootstrapFirstButtonProperties(owner);
		}
		protected override LastButtonProperties CreateLastButtonProperties(IPropertiesOwner owner) {
			return new BootstrapLastButtonProperties(owner);
		}
		protected override NextButtonProperties CreateNextButtonProperties(IPropertiesOwner owner) {
			return new BootstrapNextButtonProperties(owner);
		}
		protected override PrevButtonProperties CreatePrevButtonProperties(IPropertiesOwner owner) {
			return new BootstrapPrevButtonProperties(owner);
		}
		/// <summary>
		/// Paired with the PageSizeItemSettings cast; the other Create… hooks above follow the same
		/// one-to-one pairing with their properties.
		/// </summary>
		protected override PageSizeItemSettings CreatePageSizeItemSettings(IPropertiesOwner owner) {
			return new BootstrapPageSizeItemSettings(owner);
		}
	}
	/// <summary>
	/// The base receives false and the localized default "all" text; the Prev and Next classes pass
	/// true in the same position, and the base class defines what that flag controls.
	/// </summary>
	public class BootstrapAllButtonProperties : AllButtonProperties {
		public BootstrapAllButtonProperties(IPropertiesOwner owner)
			: base(owner, false, ASPxperienceLocalizer.GetString(ASPxperienceStringId.PagerDefaultAllButtonText)) {
		}
		/// <summary>
		/// The class is stored in Image.SpriteProperties.CssClass rather than in a field of its
		/// own, so the hidden Image object serves as the storage for the icon.
		/// </summary>
		[DevExpressBootstrapWebLocalizedDescription("PagerButtonIconCssClass"), Category("Appearance"), DefaultValue(""),
		Localizable(false), NotifyParentProperty(true), AutoFormatEnable()]
		public virtual string IconCssClass {
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		/// <summary>
		/// Overridden only to change attributes, hiding Image from designers; it still returns the
		/// base instance that IconCssClass reads and writes.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePropertiesEx Image { get { return base.Image; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePosition ImagePosition { get { return base.ImagePosition; } set { base.ImagePosition = value; } }
		/// <summary>
		/// Pass-through override that only hides ShowDefaultText from the designer and
		/// IntelliSense.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool ShowDefaultText { get { return base.ShowDefaultText; } set { base.ShowDefaultText = value; } }
	}
	/// <summary>
	/// Passes true and the localized previous-page text to the base; the icon and hidden members
	/// repeat the AllButton pattern.
	/// </summary>
	public class BootstrapPrevButtonProperties : PrevButtonProperties {
		public BootstrapPrevButtonProperties(IPropertiesOwner owner)
			: base(owner, true, ASPxperienceLocalizer.GetString(ASPxperienceStringId.PagerDefaultPreviousPageText)) {
		}
		[DevExpressBootstrapWebLocalizedDescription("PagerButtonIconCssClass"), Category("Appearance"), DefaultValue(""),
		Localizable(false), NotifyParentProperty(true), AutoFormatEnable()]
		public virtual string IconCssClass {
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePropertiesEx Image { get { return base.Image; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePosition ImagePosition { get { return base.ImagePosition; } set { base.ImagePosition = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool ShowDefaultText { get { return base.ShowDefaultText; } set { base.ShowDefaultText = value; } }
	}
	/// <summary>
	/// Same shape as the previous-page class, with the next-page localized text.
	/// </summary>
	public class BootstrapNextButtonProperties : NextButtonProperties {
		public BootstrapNextButtonProperties(IPropertiesOwner owner)
			: base(owner, true, ASPxperienceLocalizer.GetString(ASPxperienceStringId.PagerDefaultNextPageText)) {
		}
		[DevExpressBootstrapWebLocalizedDescription("PagerButtonIconCssClass"), Category("Appearance"), DefaultValue(""),
		Localizable(false), NotifyParentProperty(true), AutoFormatEnable()]
		public virtual string IconCssClass {
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePropertiesEx Image { get { return base.Image; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePosition ImagePosition { get { return base.ImagePosition; } set { base.ImagePosition = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool ShowDefaultText { get { return base.ShowDefaultText; } set { base.ShowDefaultText = value; } }
	}
	/// <summary>
	/// Passes false and the localized first-page text, like the AllButton class.
	/// </summary>
	public class BootstrapFirstButtonProperties : FirstButtonProperties {
		public BootstrapFirstButtonProperties(IPropertiesOwner owner)
			: base(owner, false, ASPxperienceLocalizer.GetString(ASPxperienceStringId.PagerDefaultFirstPageText)) {
		}
		[DevExpressBootstrapWebLocalizedDescription("PagerButtonIconCssClass"), Category("Appearance"), DefaultValue(""),
		Localizable(false), NotifyParentProperty(true), AutoFormatEnable()]
		public virtual string IconCssClass {
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePropertiesEx Image { get { return base.Image; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePosition ImagePosition { get { return base.ImagePosition; } set { base.ImagePosition = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool ShowDefaultText { get { return base.ShowDefaultText; } set { base.ShowDefaultText = value; } }
	}
	/// <summary>
	/// Passes false and the localized last-page text; otherwise identical to the first-page class.
	/// </summary>
	public class BootstrapLastButtonProperties : LastButtonProperties {
		public BootstrapLastButtonProperties(IPropertiesOwner owner)
			: base(owner, false, ASPxperienceLocalizer.GetString(ASPxperienceStringId.PagerDefaultLastPageText)) {
		}
		[DevExpressBootstrapWebLocalizedDescription("PagerButtonIconCssClass"), Category("Appearance"), DefaultValue(""),
		Localizable(false), NotifyParentProperty(true), AutoFormatEnable()]
		public virtual string IconCssClass {
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePropertiesEx Image { get { return base.Image; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePosition ImagePosition { get { return base.ImagePosition; } set { base.ImagePosition = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool ShowDefaultText { get { return base.ShowDefaultText; } set { base.ShowDefaultText = value; } }
	}
	/// <summary>
	/// Bootstrap-specific pager options owned by a web control; only the sizing value is held here,
	/// and the page-size control reads it from Pager.SettingsBootstrap.
	/// </summary>
	public class BootstrapPagerBootstrapSpecificSettings : PropertiesBase {
		public BootstrapPagerBootstrapSpecificSettings(ASPxWebControl owner)
			: base(owner) {
		}
		[DefaultValue(BootstrapSizing.NotSet), Category("Appearance"), NotifyParentProperty(true), AutoFormatEnable(),
		DevExpressBootstrapWebLocalizedDescription("PagerSpecificSizing")]
		public virtual BootstrapSizing Sizing {
			// Falls back to NotSet when nothing has been stored, matching the DefaultValue
			// attribute.
			get { return (BootstrapSizing)GetEnumProperty("Sizing", BootstrapSizing.NotSet); }
			set {
				// Changed() runs after every assignment, even when the new value equals the
				// current one.
				SetEnumProperty("Sizing", BootstrapSizing.NotSet, value);
				Changed();
			}
		}
		/// <summary>
		/// Base state is copied first. Sizing is copied only when the source is also this type; any
		/// other PropertiesBase copies base state alone. The copy goes through the property setter,
		/// so it also triggers Changed().
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var src = source as BootstrapPagerBootstrapSpecificSettings;
			if(src != null) {
				this.Sizing = src.Sizing;
			}
		}
	}
}
