/*
 * Defines the tab item and the typed tab collection used by the Bootstrap tab control.
 * BootstrapTab hides the inherited image and style objects from designers and serialization. In
 * their place it exposes plain CSS class strings that read and write the base style and sprite
 * CssClass values, plus a text CSS class and a badge. The badge is created on first access and
 * joins the tab's state-managed objects. Assign copies the Bootstrap-specific settings only from
 * another BootstrapTab. BootstrapTabCollection narrows the inherited indexer, Add and lookup
 * members to BootstrapTab, and every text-taking Add overload ends in the five-argument form.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	public class BootstrapTab : Tab, IBootstrapTab, IBSBadgeOwner {
		BootstrapBadgeProperties badge;

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool NewLine {
			get { return base.NewLine; }
			set { base.NewLine = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabImageProperties TabImage { get { return base.TabImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabImageProperties ActiveTabImage { get { return base.ActiveTabImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabStyle TabStyle { get { return base.TabStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabStyle ActiveTabStyle { get { return base.ActiveTabStyle; } }
		[NotifyParentProperty(true), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty),
		Description("Gets settings of a badge displayed within the tab.")]
		public BootstrapBadgeProperties Badge {
			get {
				if(badge == null)
					badge = new BootstrapBadgeProperties(this);
				return badge;
			}
		}
		[DefaultValue(""), AutoFormatDisable, Description("Gets or sets the name of a CSS class applied to the tab."), Localizable(false)]
		public string TabCssClass {
			// Stored in the base TabStyle, so it is the same value the hidden TabStyle property
			// carries.
			get { return base.TabStyle.CssClass;  }
			set { base.TabStyle.CssClass = value; }
		}
		[DefaultValue(""), AutoFormatDisable, Description("Gets or sets the name of a CSS class applied to the current tab when the tab is active."), Localizable(false)]
		public string ActiveTabCssClass {
			get { return base.ActiveTabStyle.CssClass;  }
			set { base.ActiveTabStyle.CssClass = value; }
		}
		[DefaultValue(""), AutoFormatDisable, Localizable(false), Description("Gets or sets the CSS class of the icon displayed by the current tab.")]
		public string TabIconCssClass {
            // The icon is kept as the sprite CSS class of the base tab image rather than as an
            // image URL.
            get { return base.TabImage.SpriteProperties.CssClass; }
            set { base.TabImage.SpriteProperties.CssClass = value; }
		}
		[DefaultValue(""), AutoFormatDisable, Localizable(false), Description("Gets or sets the CSS class of the icon displayed by the current tab when the tab is active.")]
		public string ActiveTabIconCssClass {
			get { return base.ActiveTabImage.SpriteProperties.CssClass; }
			set { base.ActiveTabImage.SpriteProperties.CssClass = value; }
		}
		[DefaultValue(""), AutoFormatDisable, Localizable(false), Description("Gets or sets the name of a CSS class applied to the tab's text.")]
		public string TextCssClass {
			get { return GetStringProperty("TextCssClass", string.Empty); }
			set { SetStringProperty("TextCssClass", string.Empty, value); }
		}

		public BootstrapTab()
			: base() {
		}
		public BootstrapTab(string text)
			: base(text) {
		}
		public BootstrapTab(string text, string name)
			: base(text, name) {
		}
		/// <summary>
		/// The base image URL argument is passed as empty, and the icon is set as a sprite CSS
		/// class instead.
		/// </summary>
		public BootstrapTab(string text, string name, string iconCssClass)
			: base(text, name, string.Empty) {
			this.TabIconCssClass = iconCssClass;
		}
		public BootstrapTab(string text, string name, string iconCssClass, string navigateUrl)
			: base(text, name, string.Empty, navigateUrl) {
			this.TabIconCssClass = iconCssClass; ;
		}
		public BootstrapTab(string text, string name, string iconCssClass, string navigateUrl, string target)
			: base(text, name, string.Empty, navigateUrl, target) {
			this.TabIconCssClass = iconCssClass; ;
		}

		/// <summary>
		/// When the source is a plain Tab, only base settings are copied, and Badge and
		/// TextCssClass keep their current values.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var sourceBootstrapTab = source as BootstrapTab;
			if(sourceBootstrapTab != null) {
				this.Badge.Assign(sourceBootstrapTab.Badge);
				this.TextCssClass = sourceBootstrapTab.TextCssClass;
			}
		}

		/// <summary>
		/// Reading Badge here creates the badge if needed, so it always takes part in state
		/// tracking alongside the base objects.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Badge });
		}

		/// <summary>
		/// Badge text is HTML-encoded through the owning tab control's HtmlEncode before it is
		/// shown.
		/// </summary>
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			return this.TabControl.HtmlEncode(text);
		}
	}

	public class BootstrapTabCollection : TabCollection {
		public BootstrapTabCollection()
			: base() {
		}
		public BootstrapTabCollection(ASPxTabControl tabControl)
			: base(tabControl) {
		}

		/// <summary>
		/// Goes through the non-generic IList. Reading an item that is not a BootstrapTab throws
		/// InvalidCastException.
		/// </summary>
		public new BootstrapTab this[int index] {
			get { return (BootstrapTab)((IList)this)[index]; }
			set { ((IList)this)[index] = value; }
		}

		public new BootstrapTab Add() {
			var tab = new BootstrapTab();
			base.Add(tab);
			return tab;
		}
		public BootstrapTab Add(string text) {
			// Missing arguments default to empty strings, so Add("Home") yields a tab with no
			// name, icon, URL or target.
			return this.Add(text, string.Empty, string.Empty, string.Empty, string.Empty);
		}
		public BootstrapTab Add(string text, string name) {
			return this.Add(text, name, string.Empty, string.Empty, string.Empty);
		}
		public BootstrapTab Add(string text, string name, string iconCssClass) {
			return this.Add(text, name, iconCssClass, string.Empty, string.Empty);
		}
		public BootstrapTab Add(string text, string name, string iconCssClass, string navigateUrl) {
			return this.Add(text, name, iconCssClass, navigateUrl, string.Empty);
		}
		public BootstrapTab Add(string text, string name, string iconCssClass, string navigateUrl, string target) {
			var tab = new BootstrapTab(text, name, iconCssClass, navigateUrl, target);
			base.Add(tab);
			return tab;
		}
		/// <summary>
		/// The base result is cast, so a found item that is not a BootstrapTab throws
		/// InvalidCastException.
		/// </summary>
		public new BootstrapTab FindByName(string name) {
			return (BootstrapTab)base.FindByName(name);
		}
		public new BootstrapTab FindByText(string text) {
			return (BootstrapTab)base.FindByText(text);
		}
	}
}
