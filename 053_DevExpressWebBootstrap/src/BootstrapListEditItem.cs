/*
 * A list editor item with Bootstrap additions: an icon CSS class, a text CSS class and a lazily
 * created badge. IconCssClass reuses the base ImageUrl storage, and ImageUrl itself is hidden from
 * designers and browsing. The badge takes part in view state and in Assign and Clone, and its text
 * is passed to the owning collection's owner for processing.
 */
namespace DevExpress.Web.Bootstrap {
	using System.ComponentModel;
	using System.Web.UI;
	using DevExpress.Data;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	using DevExpress.Web.Bootstrap.Internal;
	public class BootstrapListEditItem : ListEditItem, IBSBadgeOwner {
		BootstrapBadgeProperties badge;
		#region properties
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public new string ImageUrl {
			get { return base.ImageUrl; }
			set { base.ImageUrl = value; }
		}
		[
		Description("Gets or sets the CSS class of the icon displayed within the list item."),
		DefaultValue(""),
		Bindable(true),
		NotifyParentProperty(true),
		AutoFormatDisable,
		Localizable(false)
		]
		public string IconCssClass {
			// The icon class is stored in ImageUrl, so setting either property overwrites the
			// other.
			get { return base.ImageUrl; }
			set { base.ImageUrl = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to the item's text."),
		DefaultValue(""),
		AutoFormatDisable,
		Localizable(false)
		]
		public string TextCssClass {
			get { return GetStringProperty("TextCssClass", string.Empty); }
			set { SetStringProperty("TextCssClass", string.Empty, value); }
		}
		[
		Description("Gets settings of a badge displayed within the list item."),
		PersistenceMode(PersistenceMode.InnerProperty),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable
		]
		public BootstrapBadgeProperties Badge {
			get {
				// Created on first access, with this item as its owner. Later reads return the
				// same instance.
				if(badge == null)
					badge = new BootstrapBadgeProperties(this);
				return badge;
			}
		}
		#endregion
		public BootstrapListEditItem() : base() { }
		public BootstrapListEditItem(string text) : base(text) { }
		public BootstrapListEditItem(string text, object value) : base(text, value) { }
		public BootstrapListEditItem(string text, object value, string iconCssClass) : base(text, value) {
			IconCssClass = iconCssClass;
		}
		protected internal override ListEditItem Clone() {
			BootstrapListEditItem item = new BootstrapListEditItem();
			item.Assign(this);
			return item;
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Reading Badge here creates the badge if it doesn't exist yet, so its view state is
			// always tracked together with the base objects.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Badge });
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapListEditItem item = source as BootstrapListEditItem;
			// Badge and TextCssClass are copied only from another Bootstrap item; a plain
			// ListEditItem source leaves them unchanged.
			if(item != null) {
				Badge.Assign(item.Badge);
				TextCssClass = item.TextCssClass;
			}
		}
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			BootstrapListEditItemCollection col = Collection as BootstrapListEditItemCollection;
			// Returns the text unchanged when the item isn't in a Bootstrap collection or that
			// collection's owner doesn't implement IBSBadgeOwner.
			if(col == null || !(col.Owner is IBSBadgeOwner)) return text;
			return ((IBSBadgeOwner)col.Owner).ProcessBadgeText(text);
		}
	}
}
