/*
 * Adapts a navbar group into an accordion group and supplies a typed collection of such groups.
 * Base members with no role in the accordion are redeclared with `new` and hidden from designers
 * and serialization, and their accessors still forward to the base. CSS class string properties
 * keep no state of their own: they read and write the `CssClass` of the hidden style and image
 * objects. A header badge is created on first access, copied by `Assign` and added to the group's
 * view state. The group collection narrows the indexer, `Add`, find and predicate helpers to
 * `BootstrapAccordionGroup`, and it adds `CollapseAll`.
 */
using System;
using System.Collections.Generic;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapAccordionGroup : NavBarGroup, IBSBadgeOwner {
		#region Properties
		#region Deactivated
		/// <summary>
		/// Every member in this block only forwards to the base member, so a value set through a
		/// base-typed reference still takes effect even though designers and IntelliSense no longer
		/// show the member.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool AllowDragging {
			get { return base.AllowDragging; }
			set { base.AllowDragging = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new GroupItemLinkMode ItemLinkMode {
			get { return base.ItemLinkMode; }
			set { base.ItemLinkMode = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImagePosition ItemImagePosition {
			get { return base.ItemImagePosition; }
			set { base.ItemImagePosition = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ItemBulletStyle ItemBulletStyle {
			get { return base.ItemBulletStyle; }
			set { base.ItemBulletStyle = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties CollapseImage {
			get { return base.CollapseImage; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties ExpandImage {
			get { return base.ExpandImage; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties HeaderImage {
			get { return base.HeaderImage; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties HeaderImageCollapsed {
			get { return base.HeaderImageCollapsed; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ItemImageProperties ItemImage {
			get { return base.ItemImage; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new NavBarGroupHeaderStyle HeaderStyle {
			get { return base.HeaderStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new NavBarGroupHeaderStyle HeaderStyleCollapsed {
			get { return base.HeaderStyleCollapsed; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new NavBarGroupContentStyle ContentStyle {
			get { return base.ContentStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new NavBarItemStyle ItemStyle {
			get { return base.ItemStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ASPxNavBar NavBar {
			get { return base.NavBar; }
		}
		#endregion
		/// <summary>
		/// Backing field for `HeaderBadge`. It stays null until the property is first read.
		/// </summary>
		private BootstrapBadgeProperties headerBadge;
		[
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		Description("Gets the collection of items within the group and provides indexed access to them."),
		NotifyParentProperty(true),
		MergableProperty(false),
		AutoFormatDisable
		]
		public new BootstrapAccordionItemCollection Items {
			// The cast depends on the base items collection being the one this class builds in
			// `CreateItemsCollection`, which returns a `BootstrapAccordionItemCollection`.
			get { return (BootstrapAccordionItemCollection)base.Items; }
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets settings of a badge displayed within the accordion group's header."),
		NotifyParentProperty(true),
		AutoFormatEnable
		]
		public BootstrapBadgeProperties HeaderBadge {
			get {
				// The badge is created on first read, with this group passed as its
				// `IBSBadgeOwner`. `Assign` and `GetStateManagedObjects` also read this property,
				// so they create a badge even when none was configured.
				if(headerBadge == null)
					headerBadge = new BootstrapBadgeProperties(this);
				return headerBadge;
			}
		}
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public BootstrapAccordion Accordion { get { return (BootstrapAccordion)base.NavBar; } }
		[
		Description("Gets or sets the name of a CSS class applied to an accordion group's header element."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisable
		]
		public string HeaderCssClass { 
			// The value is stored in the hidden `HeaderStyle`, so it persists and is copied along
			// with that style object.
			get { return HeaderStyle.CssClass; }
			set { HeaderStyle.CssClass = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to a collapsed accordion group's header element."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisable
		]
		public string HeaderCssClassCollapsed {
			get { return HeaderStyleCollapsed.CssClass; }
			set { HeaderStyleCollapsed.CssClass = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to the accordion group's content container element."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisable
		]
		public string ContentCssClass {
			get { return ContentStyle.CssClass; }
			set { ContentStyle.CssClass = value; }
		}
		[
		Description("Gets or sets the name of a CSS class applied to the accordion group's items."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisable
		]
		public string ItemCssClass {
			get { return ItemStyle.CssClass; }
			set { ItemStyle.CssClass = value; }
		}
		[
		Description("Gets or sets the CSS class of the image displayed within an accordion group's header."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisable
		]
		public string HeaderIconCssClass {
			// The icon is set as a sprite CSS class on the hidden `HeaderImage`, not as an image
			// URL.
			get { return HeaderImage.SpriteProperties.CssClass; }
			set { HeaderImage.SpriteProperties.CssClass = value; }
		}
		[
		Description("Gets or sets the CSS class of the image displayed within a collapsed accordion group's header."),
		DefaultValue(""), Localizable(false),
		AutoFormatDisable
		]
		public string HeaderIconCollapsedCssClass {
			get { return HeaderImageCollapsed.SpriteProperties.CssClass; }
			set { HeaderImageCollapsed.SpriteProperties.CssClass = value; }
		}
		#endregion
		#region Constructors
		public BootstrapAccordionGroup()
			: base() {
		}
		public BootstrapAccordionGroup(string text) : base(text) { }
		public BootstrapAccordionGroup(string text, string name) : base(text, name) { }
		/// <summary>
		/// The base image argument is passed as "" and `iconCssClass` goes to the sprite CSS class
		/// instead. For example, `("Docs", "docs", "fa fa-book")` sets
		/// `HeaderImage.SpriteProperties.CssClass` to "fa fa-book".
		/// </summary>
		public BootstrapAccordionGroup(string text, string name, string iconCssClass)
			: base(text, name, "") {
			HeaderIconCssClass = iconCssClass;
		}
		public BootstrapAccordionGroup(string text, string name, string iconCssClass, string navigateUrl) : base(text, name, "", navigateUrl) {
			HeaderIconCssClass = iconCssClass;
		}
		public BootstrapAccordionGroup(string text, string name, string iconCssClass, string navigateUrl, string target) : base(text, name, "", navigateUrl, target) {
			HeaderIconCssClass = iconCssClass;
		}
		#endregion
		#region Assign
		public override void Assign(CollectionItem source) {
			// The base copy runs first. The badge is copied only when the source is also an
			// accordion group, so assigning from a plain `NavBarGroup` leaves this group's badge
			// unchanged.
			base.Assign(source);
			BootstrapAccordionGroup _source = source as BootstrapAccordionGroup;
			if(_source != null)
				HeaderBadge.Assign(_source.HeaderBadge);
		}
		#endregion
		#region ViewState
		protected override IStateManager[] GetStateManagedObjects() {
			// The badge's state manager is appended to the base list, so its settings are tracked
			// and restored together with the group's other state.
			return Web.Internal.ViewStateUtils.GetMergedStateManagedObjects(
			base.GetStateManagedObjects(), new IStateManager[] { HeaderBadge });
		}
		#endregion
		/// <summary>
		/// Factory used to build `Items`. It guarantees the cast in the `Items` getter.
		/// </summary>
		protected override NavBarItemCollection CreateItemsCollection() {
			return new BootstrapAccordionItemCollection(this);
		}
		#region IBSBadgeOwner
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			// Badge text is HTML-encoded through the owning navbar, so this requires the group to
			// belong to a navbar.
			return NavBar.HtmlEncode(text);
		}
		#endregion
	}
	public class BootstrapAccordionGroupCollection : NavBarGroupCollection {
		public BootstrapAccordionGroupCollection()
			: base() {
		}
		public BootstrapAccordionGroupCollection(ASPxNavBar navBar)
			: base(navBar) {
		}
		#region Properties
		public new BootstrapAccordionGroup this[int index] { 
			// The stored entry is cast on read. The typed setter and the `Add` overloads here
			// insert only `BootstrapAccordionGroup` instances.
			get { return (BootstrapAccordionGroup)List[index]; } 
			set { List[index] = value; } 
		}
		#endregion
		#region Add
		public new BootstrapAccordionGroup Add() {
			// The new group is added through `AddInternal`, and the returned item is cast back to
			// the accordion type.
			return (BootstrapAccordionGroup)AddInternal(new BootstrapAccordionGroup());
		}
		public new BootstrapAccordionGroup Add(string text) {
			// The shorter overloads all funnel into the five-argument overload with "" for each
			// omitted value. For example, `Add("Docs")` builds `("Docs", "", "", "", "")`.
			return Add(text, "", "", "", "");
		}
		public new BootstrapAccordionGroup Add(string text, string name) {
			return Add(text, name, "", "", "");
		}
		public BootstrapAccordionGroup Add(string text, string name, string iconCssClass) {
			return Add(text, name, iconCssClass, "", "");
		}
		public BootstrapAccordionGroup Add(string text, string name, string iconCssClass, string navigateUrl) {
			return Add(text, name, iconCssClass, navigateUrl, "");
		}
		public BootstrapAccordionGroup Add(string text, string name, string iconCssClass, string navigateUrl, string target) {
			return (BootstrapAccordionGroup)AddInternal(new BootstrapAccordionGroup(text, name, iconCssClass, navigateUrl, target));
		}
		#endregion
		#region Find
		public new BootstrapAccordionGroup FindByName(string name) {
			// Looks up the index by name, then fetches the group at that index.
			return (BootstrapAccordionGroup)FindByIndex(IndexOfName(name));
		}
		public new BootstrapAccordionGroup FindByText(string text) {
			return (BootstrapAccordionGroup)FindByIndex(IndexOfText(text));
		}
		#endregion
		/// <summary>
		/// Sets `Expanded = false` on every group that is not `exceptGroup`, comparing by
		/// reference. Passing null collapses all groups. The excepted group keeps its current
		/// `Expanded` value and is not forced open.
		/// </summary>
		public void CollapseAll(BootstrapAccordionGroup exceptGroup) {
			for(int i = 0; i < Count; i++) {
				if(this[i] != exceptGroup)
					this[i].Expanded = false;
			}
		}
		#region Linq sync methods
		/// <summary>
		/// These wrappers call the base generic helpers with `BootstrapAccordionGroup` as the type
		/// argument, so callers get typed predicates and results.
		/// </summary>
		public void AddRange(IEnumerable<BootstrapAccordionGroup> items) {
			base.AddRange<BootstrapAccordionGroup>(items);
		}
		public int IndexOf(Predicate<BootstrapAccordionGroup> match) {
			return base.IndexOf<BootstrapAccordionGroup>(match);
		}
		public BootstrapAccordionGroup Find(Predicate<BootstrapAccordionGroup> match) {
			return (BootstrapAccordionGroup)base.Find<BootstrapAccordionGroup>(match);
		}
		public IEnumerable<BootstrapAccordionGroup> FindAll(Predicate<BootstrapAccordionGroup> match) {
			return base.FindAll<BootstrapAccordionGroup>(match);
		}
		public void RemoveAll(Predicate<BootstrapAccordionGroup> match) {
			base.RemoveAll<BootstrapAccordionGroup>(match);
		}
		public BootstrapAccordionGroupCollection ForEach(Action<BootstrapAccordionGroup> action) {
			// Returns this collection so calls can be chained.
			base.ForEach<BootstrapAccordionGroup>(action);
			return this;
		}
		public List<TOutput> ConvertAll<TOutput>(Converter<BootstrapAccordionGroup, TOutput> converter) {
			return base.ConvertAll<TOutput, BootstrapAccordionGroup>(converter);
		}
		#endregion
		public new BootstrapAccordionGroup GetVisibleItem(int index) {
			// Uses `as`, so a visible item that is not an accordion group yields null instead of
			// an exception.
			return base.GetVisibleItem(index) as BootstrapAccordionGroup;
		}
	}
}
