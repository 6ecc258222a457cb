/*
 * Adapts the inherited tab control to Bootstrap markup. Factory overrides swap in Bootstrap tabs,
 * a Bootstrap tab collection, a Bootstrap data-field holder and Bootstrap event arguments, and the
 * output is built from one main child control instead of the inherited rendering. Styling goes
 * through a lazily created CssClasses object that is also merged into view state. The inherited
 * appearance, image and layout properties stay wired to the base but are hidden from designers,
 * serialization and IntelliSense. During data binding the icon field names are resolved first in
 * AssignTabDataFields, and then each bound item's icon classes are copied onto its tab in
 * DataBindTabProperties.
 */
#pragma warning disable 1591

using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Design;
using System.Security.Permissions;
using System.Web;
using System.Web.Security;
using System.Web.UI;
using System.Web.UI.Design;
using System.Web.UI.WebControls;

using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Design;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Design;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// The designer and the documentation provider are named by strings, so renaming those types
	/// breaks design-time support without any build error. The license provider pairs with the
	/// check in the constructor and with GetLicenseType.
	/// </summary>
	[
	Designer("DevExpress.Web.Bootstrap.Design.BootstrapTabControlDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	ToolboxTabName("DX.18.1: Bootstrap Controls"),
	DXWebToolboxItem(true),
	LicenseProvider(typeof(BootstrapLicenseProvider)),
	DXClientDocumentationProviderWeb("BootstrapTabControl")
	]
	public class BootstrapTabControl : ASPxTabControl, ISimpleRenderControl, IBootstrapTabControlCssClassesOwner {
		/// <summary>
		/// Name of the embedded client script that RegisterIncludeScripts adds after the base
		/// scripts and the shared Bootstrap scripts. Lookup goes by this exact string, so it must
		/// match the resource's manifest name.
		/// </summary>
		protected internal const string BSTabControlScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.TabControl.js";

		/// <summary>
		/// Backing field for CssClasses; it stays null until that property is first read.
		/// </summary>
		BootstrapTabControlCssClasses cssClasses;

		/// <summary>
		/// The license check runs for every instance, once the base constructor has completed.
		/// </summary>
		public BootstrapTabControl()
			: base() {
			LicenseUtils.ValidateLicense(typeof(BootstrapTabControl));
		}

		#region Obsolete properties
		/// <summary>
		/// Every member in this region only forwards to the base. The attribute trio hides each one
		/// from the property grid, IntelliSense and designer serialization, so values set in code
		/// still reach the base, but markup written by the designer never carries them.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override ITemplate SpaceAfterTabsTemplate { get { return base.SpaceAfterTabsTemplate; } set { base.SpaceAfterTabsTemplate = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override ITemplate SpaceBeforeTabsTemplate { get { return base.SpaceBeforeTabsTemplate; } set { base.SpaceBeforeTabsTemplate = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Theme { get { return base.Theme; } set { base.Theme = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border { get { return base.Border; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop { get { return base.BorderTop; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BorderColor { get { return base.BorderColor; } set { base.BorderColor = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public override System.Web.UI.WebControls.BorderStyle BorderStyle { get { return base.BorderStyle; } set { base.BorderStyle = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Unit BorderWidth { get { return base.BorderWidth; } set { base.BorderWidth = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FontInfo Font { get { return base.Font; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; } }
		[Localizable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override string Cursor { get { return base.Cursor; } set { base.Cursor = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public Paddings Paddings { get { return base.Paddings; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit TabSpacing { get { return base.TabSpacing; } set { base.TabSpacing = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new Unit ScrollButtonsIndent { get { return base.ScrollButtonsIndent; } set { base.ScrollButtonsIndent = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit ScrollButtonSpacing { get { return base.ScrollButtonSpacing; } set { base.ScrollButtonSpacing = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override DisabledStyle DisabledStyle { get { return base.DisabledStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new LoadingPanelStyle LoadingPanelStyle { get { return base.LoadingPanelStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabStyle ActiveTabStyle { get { return base.ActiveTabStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new TabStyle TabStyle { get { return base.TabStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ContentStyle ContentStyle { get { return base.ContentStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new ButtonStyle ScrollButtonStyle { get { return base.ScrollButtonStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new SpaceTabTemplateStyle SpaceAfterTabsTemplateStyle { get { return base.SpaceAfterTabsTemplateStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new SpaceTabTemplateStyle SpaceBeforeTabsTemplateStyle { get { return base.SpaceBeforeTabsTemplateStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new LinkStyle LinkStyle { get { return base.LinkStyle; } }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false), ]
		public new string ImageFolder { get { return base.ImageFolder; } set { base.ImageFolder = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new string SpriteCssFilePath { get { return base.SpriteCssFilePath; } set { base.SpriteCssFilePath = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new string SpriteImageUrl { get { return base.SpriteImageUrl; } set { base.SpriteImageUrl = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new TabImageProperties ActiveTabImage { get { return base.ActiveTabImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabImageProperties TabImage { get { return base.TabImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new ButtonImageProperties ScrollLeftButtonImage { get { return base.ScrollLeftButtonImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new ButtonImageProperties ScrollRightButtonImage { get { return base.ScrollRightButtonImage; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImageProperties LoadingPanelImage { get { return base.LoadingPanelImage; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new bool AccessibilityCompliant { get { return base.AccessibilityCompliant; } set { base.AccessibilityCompliant = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new bool EnableHotTrack { get { return base.EnableHotTrack; } set { base.EnableHotTrack = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new DefaultBoolean RightToLeft { get { return base.RightToLeft; } set { base.RightToLeft = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new bool EnableTabScrolling { get { return base.EnableTabScrolling; } set { base.EnableTabScrolling = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new TabPosition TabPosition { get { return base.TabPosition; } set { base.TabPosition = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new string TabImageUrlField { get { return base.TabImageUrlField; } set { base.TabImageUrlField = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new string ActiveTabImageUrlField { get { return base.TabImageUrlField; } set { base.TabImageUrlField = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new Unit Height { get { return base.Height; } set { base.Height = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		#endregion

		/// <summary>
		/// Read-only, with InnerProperty persistence, so the settings are written as a nested
		/// element. The parser fills the instance returned by the getter, which is the same
		/// instance GetStateManagedObjects registers for view state.
		/// </summary>
		[
		AutoFormatEnable(),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance"),
		Description("Provides access to CSS classes applied to visual elements of the Tab Control.")
		]
		public virtual BootstrapTabControlCssClasses CssClasses {
			get {
				// Created on first access with this control as its owner. There is no setter, so
				// the instance is never replaced during the control's lifetime.
				if(cssClasses == null)
					cssClasses = new BootstrapTabControlCssClasses(this);
				return cssClasses;
			}
		}

		/// <summary>
		/// Returns this class's own type, matching the type validated in the constructor and the
		/// LicenseProvider attribute.
		/// </summary>
		protected override System.Type GetLicenseType() { return typeof(BootstrapTabControl); }

		/// <summary>
		/// The base gets its tab collection from this factory, which is what makes the cast in Tabs
		/// succeed. Returning any other collection type would make Tabs throw InvalidCastException.
		/// </summary>
		protected override TabCollectionBase CreateTabItemsCollection() {
			return new BootstrapTabCollection(this);
		}

		/// <summary>
		/// Gives a type name string rather than a Type reference, so this assembly holds no
		/// compile-time link to the named designer class. The name must be kept in sync with that
		/// class by hand.
		/// </summary>
		protected override string GetControlDesignerType() {
			return "DevExpress.Web.Bootstrap.Design.BootstrapTabControlItemsOwner";
		}

		/// <summary>
		/// Exposes the inherited collection typed as BootstrapTabCollection, and the hard cast
		/// relies on CreateTabItemsCollection. MergableProperty(false) keeps the property grid from
		/// editing this collection across several selected controls at once.
		/// </summary>
		[
		MergableProperty(false),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Misc"),
		Description("Provides access to the collection of tabs."),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		AutoFormatDisable()
		]
		public new BootstrapTabCollection Tabs { get { return (BootstrapTabCollection)base.Tabs; } }

		#region Data binding
		[
		AutoFormatDisable(),
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Category("Data"),
		DefaultValue(""),
		Localizable(false),
		Description("Specifies the name of a data field providing CSS classes of icons displayed by tabs."),
		]
		public string TabIconCssClassField {
			// Stored through the inherited string property helpers under the key
			// "TabIconCssClassField", with "" as the default. AssignTabDataFields later replaces
			// an empty value with the conventional field name "TabIconCssClass".
			get { return GetStringProperty("TabIconCssClassField", ""); }
			set {
				SetStringProperty("TabIconCssClassField", "", value);
				// Called after the new value is stored, so whatever the base does when a data
				// field changes already sees the new name.
				OnDataFieldChanged();
			}
		}
		[
		AutoFormatDisable(),
		TypeConverter(typeof(DataSourceViewSchemaConverter)),
		Category("Data"),
		DefaultValue(""),
		Localizable(false),
		Description("Specifies the name of a data field providing CSS classes of icons displayed by the active tab."),
		]
		public string ActiveTabIconCssClassField {
			// Same pattern as TabIconCssClassField, with "ActiveTabIconCssClass" as the fallback
			// field name.
			get { return GetStringProperty("ActiveTabIconCssClassField", ""); }
			set {
				SetStringProperty("ActiveTabIconCssClassField", "", value);
				OnDataFieldChanged();
			}
		}
		#endregion

		#region Events
		/// <summary>
		/// Each event keeps its handlers in the inherited Events list, under a key declared in the
		/// base (EventTabClick and so on). The On... overrides below read the same keys, so the
		/// handlers added here are the ones they invoke.
		/// </summary>
		[Category("Behavior"), Description("Fires when a tab is clicked.")]
		public event BootstrapTabControlCancelEventHandler TabClick {
			add { Events.AddHandler(EventTabClick, value); }
			remove { Events.RemoveHandler(EventTabClick, value); }
		}
		[Category("Behavior"), Description("Fires on the server side before the active tab is changed within a tab control.")]
		public event BootstrapTabControlCancelEventHandler ActiveTabChanging {
			add { Events.AddHandler(EventActiveTabChanging, value); }
			remove { Events.RemoveHandler(EventActiveTabChanging, value); }
		}
		[Category("Behavior"), Description("Fires on the server side after the active tab has been changed within a tab control.")]
		public event BootstrapTabControlEventHandler ActiveTabChanged {
			add { Events.AddHandler(EventActiveTabChanged, value); }
			remove { Events.RemoveHandler(EventActiveTabChanged, value); }
		}
		[Category("Action"), Description("Fires when a control contained within a templated tab raises the Command event.")]
		public event BootstrapTabControlCommandEventHandler TabCommand {
			add { Events.AddHandler(EventTabCommand, value); }
			remove { Events.RemoveHandler(EventTabCommand, value); }
		}
		[Category("Data"), Description("Occurs after a tab has been bound to a data source.")]
		public event BootstrapTabControlEventHandler TabDataBound {
			add { Events.AddHandler(EventTabDataBound, value); }
			remove { Events.RemoveHandler(EventTabDataBound, value); }
		}
		/// <summary>
		/// The base uses this factory, so the holder later passed to AssignTabDataFields and
		/// DataBindTabProperties is a BootstrapTabDataFields. Both of those methods cast to that
		/// type.
		/// </summary>
		protected override TabDataFields CreateTabDataFields() {
			return new BootstrapTabDataFields();
		}
		/// <summary>
		/// The base field names are assigned first, then the two icon field names are added. For
		/// example, with TabIconCssClassField left empty, tabIconCssClassFieldName becomes
		/// "TabIconCssClass"; with it set to "IconClass", each bound item is read through its
		/// "IconClass" member instead. The hard cast throws if the holder did not come from
		/// CreateTabDataFields.
		/// </summary>
		protected override void AssignTabDataFields(TabDataFields dataFields) {
			base.AssignTabDataFields(dataFields);
			BootstrapTabDataFields baseTabDataFields = (BootstrapTabDataFields)dataFields;

			baseTabDataFields.tabIconCssClassFieldName = string.IsNullOrEmpty(TabIconCssClassField) ? "TabIconCssClass" : TabIconCssClassField;
			baseTabDataFields.activeTabIconCssClassFieldName = string.IsNullOrEmpty(ActiveTabIconCssClassField) ? "ActiveTabIconCssClass" : ActiveTabIconCssClassField;
		}
		/// <summary>
		/// Runs once per bound item, after the base has copied the standard fields. The as-casts
		/// give null rather than throwing for other types, and both results are used directly, so
		/// this relies on CreateTab and CreateTabDataFields producing the Bootstrap types.
		/// </summary>
		protected override void DataBindTabProperties(Tab tab, object tabObject, TabDataFields dataFields) {
			base.DataBindTabProperties(tab, tabObject, dataFields);
			BootstrapTabDataFields bsDataFields = dataFields as BootstrapTabDataFields;
			BootstrapTab bsTab = tab as BootstrapTab;
			// Site map nodes are read through their string indexer, which returns null for a
			// missing attribute. The null checks then leave the tab's existing icon class as it
			// was instead of clearing it.
			if(tabObject is SiteMapNode) {
				SiteMapNode node = tabObject as SiteMapNode;
				if(node[bsDataFields.tabIconCssClassFieldName] != null)
					bsTab.TabIconCssClass = node[bsDataFields.tabIconCssClassFieldName];
				if(node[bsDataFields.activeTabIconCssClassFieldName] != null)
					bsTab.ActiveTabIconCssClass = node[bsDataFields.activeTabIconCssClassFieldName];
			} else {
				// Any other item is inspected through its TypeDescriptor properties, so both plain
				// objects and items with custom type descriptors expose their fields by name. The
				// setter lambdas are handed to DataUtils, which decides when to call them.
				PropertyDescriptorCollection properties = System.ComponentModel.TypeDescriptor.GetProperties(tabObject);
				if(properties != null) {
					DataUtils.GetPropertyValue<string>(tabObject, bsDataFields.tabIconCssClassFieldName, properties, value => { bsTab.TabIconCssClass = value; });
					DataUtils.GetPropertyValue<string>(tabObject, bsDataFields.activeTabIconCssClassFieldName, properties, value => { bsTab.ActiveTabIconCssClass = value; });
				}
			}
		}
		#endregion

		#region Tabs
		/// <summary>
		/// Factory the base uses for new tabs, which lets the event overrides and
		/// DataBindTabProperties treat the tabs it creates as BootstrapTab.
		/// </summary>
		protected override Tab CreateTab() {
			return new BootstrapTab();
		}
		#endregion
		/// <summary>
		/// Because e is passed by ref, replacing it with a BootstrapTabControlCancelEventArgs hands
		/// the caller the same object the handlers saw, so whatever a handler sets on it is read
		/// back by the caller. With no handler attached, e is left as it came in and nothing is
		/// raised.
		/// </summary>
		protected override void OnTabClick(ref TabControlCancelEventArgs e) {
			BootstrapTabControlCancelEventHandler handler = (BootstrapTabControlCancelEventHandler)this.Events[EventTabClick];
			if(handler != null) {
				// The cast to BootstrapTab throws InvalidCastException for a tab of any other
				// type.
				e = new BootstrapTabControlCancelEventArgs((BootstrapTab)e.Tab);
				handler(this, (BootstrapTabControlCancelEventArgs)e);
			}
		}
		/// <summary>
		/// Unlike the cancelable events, e is not passed by ref here. The replacement stays local
		/// to this method and only gives the handler its Bootstrap-typed arguments.
		/// </summary>
		protected override void OnActiveTabChanged(TabControlEventArgs e) {
			BootstrapTabControlEventHandler handler = (BootstrapTabControlEventHandler)this.Events[EventActiveTabChanged];
			if(handler != null) {
				e = new BootstrapTabControlEventArgs((BootstrapTab)e.Tab);
				handler(this, e as BootstrapTabControlEventArgs);
			}
		}
		/// <summary>
		/// Mirrors OnTabClick: the Bootstrap arguments replace the caller's e, so the code that
		/// raised the change reads back whatever a handler set on them.
		/// </summary>
		protected override void OnActiveTabChanging(ref TabControlCancelEventArgs e) {
			BootstrapTabControlCancelEventHandler handler = (BootstrapTabControlCancelEventHandler)this.Events[EventActiveTabChanging];
			if(handler != null) {
				e = new BootstrapTabControlCancelEventArgs((BootstrapTab)e.Tab);
				handler(this, (BootstrapTabControlCancelEventArgs)e);
			}
		}
		/// <summary>
		/// The command name and argument are copied into a new CommandEventArgs, because the
		/// Bootstrap argument type takes them in that form along with the tab and the command
		/// source. The reassignment of e stays local to this method.
		/// </summary>
		protected override void OnTabCommand(TabControlCommandEventArgs e) {
			BootstrapTabControlCommandEventHandler handler = (BootstrapTabControlCommandEventHandler)this.Events[EventTabCommand];
			if(handler != null) {
				CommandEventArgs args = new CommandEventArgs(e.CommandName, e.CommandArgument);
				e = new BootstrapTabControlCommandEventArgs((BootstrapTab)e.Tab, e.CommandSource, args);
				handler(this, (BootstrapTabControlCommandEventArgs)e);
			}
		}
		/// <summary>
		/// Builds new arguments from the bound tab. Since e is not passed by ref, nothing flows
		/// back to the caller.
		/// </summary>
		protected override void OnTabDataBound(TabControlEventArgs e) {
			BootstrapTabControlEventHandler handler = (BootstrapTabControlEventHandler)Events[EventTabDataBound];
			if(handler != null) {
				BootstrapTabControlEventArgs eventArgs = new BootstrapTabControlEventArgs((BootstrapTab)e.Tab);
				handler(this, eventArgs);
			}
		}
		#region RenderUtils
		/// <summary>
		/// Replaces the inherited stylesheet registration entirely and does not call the base, so
		/// only the shared Bootstrap system CSS is registered. DesignMode is passed along to that
		/// helper.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		/// <summary>
		/// Ties inclusion of the state script to whether client scripting is enabled for this
		/// control.
		/// </summary>
		protected override bool IsStateIncludeScriptEnabled() { return IsScriptEnabled(); }
		/// <summary>
		/// The base scripts go first, then the shared Bootstrap scripts, then this control's own
		/// resource, so the tab control script is registered after everything it is added
		/// alongside.
		/// </summary>
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapMenu), BSTabControlScriptResourceName);
		}
		/// <summary>
		/// Name of the client-side class created for this control. It must stay in sync with the
		/// client script that defines it.
		/// </summary>
		protected override string GetClientObjectClassName() { return "dx.BootstrapClientTabControl"; }
		/// <summary>
		/// All visible output comes from one child control that receives this control as its owner,
		/// in place of the hierarchy the base would build.
		/// </summary>
		protected override void CreateControlHierarchy() {
			Controls.Add(new BootstrapTabControlMainControl(this));
		}
		/// <summary>
		/// Empty override: the inherited preparation step is skipped, and nothing is prepared here.
		/// </summary>
		protected override void PrepareControlHierarchy() { }
		/// <summary>
		/// Only the exact placeholder "javascript:;" returned by the base is turned into an empty
		/// string; any other URL passes through unchanged. For example, "javascript:;" becomes "",
		/// while "/orders" is returned as it is.
		/// </summary>
		protected internal override string GetTabNavigateUrl(TabBase tabBase, bool isActive) {
			string url = base.GetTabNavigateUrl(tabBase, isActive);
			return (url == "javascript:;") ? string.Empty : url;
		}
		#endregion
		#region CustomStateManagedObjects
		/// <summary>
		/// Appends CssClasses to the base list of state-managed objects, so its settings are
		/// tracked, saved and loaded through view state along with the control's own. Reading
		/// CssClasses here also creates it if it was still null.
		/// </summary>
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
		}
		#endregion
	}
}
