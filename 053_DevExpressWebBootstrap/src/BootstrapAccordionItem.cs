/*
 * Defines an item of the Bootstrap accordion, built on the nav bar item. It hides the base image
 * and nav bar properties from designers and exposes its group and accordion with Bootstrap types.
 * It adds a lazily created badge plus item and text CSS class settings. The badge is copied by
 * Assign, joins the item's view state, and has its text HTML-encoded through the owning nav bar.
 */
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapAccordionItem : NavBarItem, IBSBadgeOwner {
		private BootstrapBadgeProperties badge;
		
		/// <summary>
		/// Hidden from property grids, code editors and serialization, but still readable;
		/// IconCssClass works through it.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ItemImageProperties Image {
			get {
				return base.Image;
			}
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ASPxNavBar NavBar {
			get {
				return base.NavBar;
			}
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapAccordionGroup Group {
			get {
				return (BootstrapAccordionGroup)base.Group;
			}
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public BootstrapAccordion Accordion {
			get {
				return (BootstrapAccordion)base.NavBar;
			}
		}
		[
		AutoFormatEnable(),
		Description("Gets settings of a badge displayed within the accordion item."),
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true)
		]
		public BootstrapBadgeProperties Badge {
			// Created on first access with this item as owner. After that the same instance is
			// returned, so the getter never yields null.
			get {
				if(badge == null)
					badge = new BootstrapBadgeProperties(this);
				return badge;
			}
		}
		[
		Description("Gets or sets the name of a CSS class applied to the item element."),
		DefaultValue(""), Localizable(false), AutoFormatDisable()
		]
		public string CssClass {
			// Stored through the string property helpers under the "CssClass" key, with an empty
			// string as default.
			get { return GetStringProperty("CssClass", string.Empty); }
			set { SetStringProperty("CssClass", string.Empty, value); }
		}
		[
		Description("Gets or sets the name of a CSS class applied to the item's text."),
		DefaultValue(""), Localizable(false), AutoFormatDisable()
		]
		public string TextCssClass {
			get { return GetStringProperty("TextCssClass", string.Empty); }
			set { SetStringProperty("TextCssClass", string.Empty, value); }
		}
		[
		Description("Gets or sets the CSS class of the icon displayed within the accordion item."),
		DefaultValue(""), Localizable(false), AutoFormatDisable()
		]
		public string IconCssClass {
			// Has no storage of its own: it reads and writes the sprite CSS class of the base
			// Image, so the two always agree.
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}

		public BootstrapAccordionItem() : base() { }
		public BootstrapAccordionItem(string text) : base(text) { }
		public BootstrapAccordionItem(string text, string name) : base(text, name) { }
		/// <summary>
		/// The base receives an empty image URL; the icon comes from IconCssClass instead.
		/// </summary>
		public BootstrapAccordionItem(string text, string name, string iconCssClass) : base(text, name, "") {
			this.IconCssClass = iconCssClass;
		}
		public BootstrapAccordionItem(string text, string name, string iconCssClass, string navigateUrl) : base(text, name, "", navigateUrl) {
			this.IconCssClass = iconCssClass;
		}
		public BootstrapAccordionItem(string text, string name, string iconCssClass, string navigateUrl, string target) : base(text, name, "", navigateUrl, target) {
			this.IconCssClass = iconCssClass;
		}
		/// <summary>
		/// Base members are copied first. The badge and CSS classes are copied only when the source
		/// is also a BootstrapAccordionItem.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var i = source as BootstrapAccordionItem;
			if(i != null) {
				Badge.Assign(i.Badge);
				CssClass = i.CssClass;
				TextCssClass = i.TextCssClass;
			}
		}
		/// <summary>
		/// Reading Badge here creates it if needed, so the badge's state is tracked together with
		/// the item's own state.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Badge });
		}

		#region IBSBadgeOwner implementation
		/// <summary>
		/// Badge text is HTML-encoded by the owning nav bar, so NavBar must be set when this runs.
		/// </summary>
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			return NavBar.HtmlEncode(text);
		}
		#endregion
	}
}
