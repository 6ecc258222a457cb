/*
 * Defines a tab page for Bootstrap tab controls and its typed collection. Base image, style and
 * `NewLine` members are hidden but still forward to the base. The CSS class properties write into
 * those hidden style and image objects, while `TextCssClass` is kept in the page's own string
 * property state. A badge is created on first access, copied by `Assign` together with
 * `TextCssClass`, and added to view state. The collection narrows its indexer, `Add` and find
 * methods to `BootstrapTabPage`.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapTabPage : TabPage, IBSBadgeOwner, IBootstrapTab {
		#region Properties
		/// <summary>
		/// Hidden from designers and serialization, but still forwarded to the base, so base-typed
		/// code keeps working.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool NewLine {
			get { return base.NewLine; }
			set { base.NewLine = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new TabImageProperties TabImage {
			get { return base.TabImage; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new TabImageProperties ActiveTabImage {
			get { return base.ActiveTabImage; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new TabStyle TabStyle {
			get { return base.TabStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new TabStyle ActiveTabStyle {
			get { return base.ActiveTabStyle; }
		}
		/// <summary>
		/// Backing field for `Badge`. It stays null until the property is first read.
		/// </summary>
		private BootstrapBadgeProperties badge;
		[
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets settings of a badge displayed within the tab."),
		NotifyParentProperty(true),
		AutoFormatEnable
		]
		public BootstrapBadgeProperties Badge {
			get {
				// The badge is created on first read, with this page as its `IBSBadgeOwner`.
				// `Assign` and `GetStateManagedObjects` read it too, so they create one even when
				// unused.
				if(badge == null)
					badge = new BootstrapBadgeProperties(this);
				return badge;
			}
		}
		[
		Description("Gets or sets the name of a CSS class applied to the tabbed page's tab."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisableAttribute
		]
		public string TabCssClass {
			// The value is stored in the hidden `TabStyle` rather than on the page itself.
			get { return TabStyle.CssClass; }
			set { TabStyle.CssClass = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to the current tab when the tab is active."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisableAttribute
		]
		public string ActiveTabCssClass {
			get { return ActiveTabStyle.CssClass; }
			set { ActiveTabStyle.CssClass = value; }
		}
		[
		Description("Gets or sets the CSS class of the icon displayed by the current tab."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisableAttribute
		]
		public string TabIconCssClass {
			get { return TabImage.SpriteProperties.CssClass; }
			set { TabImage.SpriteProperties.CssClass = value; }
		}
		[
		Description("Gets or sets the CSS class of the icon displayed by the current tab when the tab is active."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisableAttribute
		]
		public string ActiveTabIconCssClass {
			get { return ActiveTabImage.SpriteProperties.CssClass; }
			set { ActiveTabImage.SpriteProperties.CssClass = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to the tab's text."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisableAttribute
		]
		public string TextCssClass {
			// Unlike the other CSS properties, this one is stored under its own key with "" as the
			// default. That is why `Assign` copies it explicitly.
			get { return GetStringProperty("TextCssClass", string.Empty); }
			set { SetStringProperty("TextCssClass", string.Empty, value); }
		}
		#endregion
		#region Constructors
		public BootstrapTabPage() : base() { }
		public BootstrapTabPage(string text) : base(text) { }
		public BootstrapTabPage(string text, string name) : base(text, name) { }
		/// <summary>
		/// The base image argument is "" and the icon is set as a sprite CSS class on `TabImage`.
		/// </summary>
		public BootstrapTabPage(string text, string name, string iconCssClass)
			: base(text, name, "") {
			TabIconCssClass = iconCssClass;
		}
		#endregion
		#region Assign
		public override void Assign(CollectionItem source) {
			// The badge and `TextCssClass` are copied only when the source is also a
			// `BootstrapTabPage`. Otherwise only the base copy applies.
			base.Assign(source);
			BootstrapTabPage _source = source as BootstrapTabPage;
			if(_source != null) {
				Badge.Assign(_source.Badge);
				TextCssClass = _source.TextCssClass;
			}
		}
		#endregion
		#region ViewState
		protected override IStateManager[] GetStateManagedObjects() {
			// Appends the badge to the base state managers so its settings are saved and restored
			// with the page.
			return Web.Internal.ViewStateUtils.GetMergedStateManagedObjects(
			base.GetStateManagedObjects(), new IStateManager[] { Badge });
		}
		#endregion
		#region IBootstrapTab implementation
		#region IBSBadgeOwner
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			// Encodes badge text through the owning tab control, so this requires the page to
			// belong to a control.
			return TabControl.HtmlEncode(text);
		}
		#endregion
		#endregion
	}
	public class BootstrapTabPageCollection : TabPageCollection {
		#region .ctors
		public BootstrapTabPageCollection()
			: base() {
		}
		public BootstrapTabPageCollection(ASPxPageControl tabControl)
			: base(tabControl) {
		}
		#endregion
		public new BootstrapTabPage this[int index] { 
			get { return (BootstrapTabPage)List[index]; } 
			set { List[index] = value; } 
		}
		public new BootstrapTabPage Add() {
			// The page is created and added through the base `Add(item)`, then returned so the
			// caller can configure it.
			BootstrapTabPage item = new BootstrapTabPage();
			Add(item);
			return item;
		}
		public new BootstrapTabPage Add(string text) {
			// Missing arguments default to "", so `Add("Home")` builds `("Home", "", "")`.
			return Add(text, "", "");
		}
		public new BootstrapTabPage Add(string text, string name) {
			return Add(text, name, "");
		}
		public BootstrapTabPage Add(string text, string name, string iconCssClass) {
			BootstrapTabPage item = new BootstrapTabPage(text, name, iconCssClass);
			Add(item);
			return item;
		}
		public new BootstrapTabPage FindByName(string name) {
			// A direct cast: a found page that is not a `BootstrapTabPage` throws, and a null
			// result stays null.
			return (BootstrapTabPage)base.FindByName(name);
		}
		public new BootstrapTabPage FindByText(string text) {
			return (BootstrapTabPage)base.FindByText(text);
		}
	}
}
