/*
 * Server-side tab page control for Bootstrap markup, built on the ASPxPageControl base. It
 * validates its license on construction and replaces the base tab collection with a
 * BootstrapTabPageCollection. It re-raises the base tab events with Bootstrap-typed argument
 * objects whenever a typed handler is registered. Most inherited appearance properties stay
 * available but are hidden from designers and IntelliSense, and they forward unchanged to the
 * base. Rendering is handed to a single BootstrapPageControlMainControl child, while style sheets,
 * scripts and client-object properties are registered through BootstrapRenderUtils. The lazily
 * created CssClasses object is merged into view-state tracking and is also exposed through
 * IBootstrapTabControlCssClassesOwner.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Collections;
using System.ComponentModel.Design.Serialization;
using System.Security.Permissions;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Localization;
using DevExpress.Web.Data;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Class attributes tie the control to the Bootstrap license provider and to design-time
	/// tooling: a client documentation key, a toolbox entry, and a designer type given as an
	/// assembly-qualified string, so the design assembly is resolved by name rather than referenced
	/// at compile time.
	/// </summary>
	[LicenseProvider(typeof(BootstrapLicenseProvider))]
	[DXClientDocumentationProviderWeb("BootstrapPageControl")]
	[ToolboxTabName("CYLEREL.18.1: Bootstrap Controls")]
	[DXWebToolboxItem(true)]
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapPageControlDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	public class BootstrapPageControl : ASPxPageControl, ISimpleRenderControl, IBootstrapTabControlCssClassesOwner {
		/// <summary>
		/// Backing field for CssClasses; it stays null until the getter first runs.
		/// </summary>
		private BootstrapPageControlCssClasses cssClasses;
		/// <summary>
		/// Each construction validates the license for BootstrapPageControl itself, the same type
		/// GetLicenseType reports, so subclasses are checked against this type too.
		/// </summary>
		public BootstrapPageControl()
			: base() {
			LicenseUtils.ValidateLicense(typeof(BootstrapPageControl));
		}
		/// <summary>
		/// CSS class settings for the control's elements, created on first read with this control
		/// passed as owner. Content serialization and inner-property persistence store the classes
		/// as a nested element in markup rather than as an attribute. Because it is declared 'new
		/// virtual', code holding an ASPxPageControl reference still reaches the base CssClasses,
		/// not this one.
		/// </summary>
		[
		AutoFormatEnable,
		Category("Appearance"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		Description("Provides access to CSS classes applied to visual elements of the Page Control.")
		]
		public new virtual BootstrapPageControlCssClasses CssClasses {
			get {
				// Lazy creation: the first read, whether from page code, the interface property or
				// GetStateManagedObjects, creates the instance, and every later read returns that
				// same object.
				if(cssClasses == null)
					cssClasses = new BootstrapPageControlCssClasses(this);
				return cssClasses;
			}
		}	  
		/// <summary>
		/// Typed view of the tab collection. The cast holds because CreateTabItemsCollection
		/// returns a BootstrapTabPageCollection; if a subclass overrode that factory with another
		/// collection type, this getter would throw InvalidCastException.
		/// </summary>
		[
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Misc"),
		AutoFormatDisable,
		Description("Provides access to the collection of tabbed pages within the PageControl."),
		MergableProperty(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		new public BootstrapTabPageCollection TabPages {
			get { return (BootstrapTabPageCollection)base.TabPages; }
		}
		/// <summary>
		/// Reports BootstrapPageControl as the licensed type, matching the check in the
		/// constructor.
		/// </summary>
		protected override System.Type GetLicenseType() {
			return typeof(BootstrapPageControl);
		}
		#region Events
		/// <summary>
		/// Each event below stores its handler in the inherited Events list under the base class's
		/// key. The matching On... override looks it up there and casts it back to the Bootstrap
		/// delegate type.
		/// </summary>
		[Category("Behavior"),
		Description("Fires on the server side after the active tab has been changed within a tab control.")]
		public event BootstrapPageControlEventHandler ActiveTabChanged {
			add { Events.AddHandler(EventActiveTabChanged, value); }
			remove { Events.RemoveHandler(EventActiveTabChanged, value); }
		}
		[Category("Behavior"),
		Description("Fires on the server side before the active tab is changed within a tab control.")]
		public event BootstrapPageControlCancelEventHandler ActiveTabChanging {
			add { Events.AddHandler(EventActiveTabChanging, value); }
			remove { Events.RemoveHandler(EventActiveTabChanging, value); }
		}
		[Category("Behavior"),
		Description("Fires when a tab is clicked.")]
		public event BootstrapPageControlCancelEventHandler TabClick {
			add { Events.AddHandler(EventTabClick, value); }
			remove { Events.RemoveHandler(EventTabClick, value); }
		}
		[Category("Action"),
		Description("Fires when a control contained within a templated tab raises the Command event.")]
		public event BootstrapPageControlCommandEventHandler TabCommand {
			add { Events.AddHandler(EventTabCommand, value); }
			remove { Events.RemoveHandler(EventTabCommand, value); }
		}
		#endregion
		/// <summary>
		/// Factory override for the tab collection; returning BootstrapTabPageCollection is what
		/// makes the TabPages cast valid.
		/// </summary>
		protected override TabCollectionBase CreateTabItemsCollection() {
			return new BootstrapTabPageCollection(this);
		}
		/// <summary>
		/// Design-time owner type for editing tab items, given by name so no compile-time reference
		/// to the design assembly is needed.
		/// </summary>
		protected override string GetControlDesignerType() {
			return "DevExpress.Web.Bootstrap.Design.BootstrapPageControlItemsOwner";
		}
		/// <summary>
		/// Raises TabClick without calling the base method. Only when a handler is registered is e
		/// replaced by a BootstrapPageControlCancelEventArgs for the same tab. Because e is passed
		/// by ref, the caller then reads the new object, so a Cancel set by the handler reaches it.
		/// With no handler, the caller keeps its original arguments. The cast to BootstrapTabPage
		/// throws if the tab is some other type.
		/// </summary>
		protected override void OnTabClick(ref TabControlCancelEventArgs e) {
			BootstrapPageControlCancelEventHandler handler = (BootstrapPageControlCancelEventHandler)Events[EventTabClick];
			if(handler != null) {
				e = new BootstrapPageControlCancelEventArgs((BootstrapTabPage)e.Tab);
				handler(this, (BootstrapPageControlCancelEventArgs)e);
			}
		}
		/// <summary>
		/// Raises ActiveTabChanged with BootstrapPageControlEventArgs when a handler exists. Here e
		/// is a value parameter, so the replacement object is seen only by the handler and nothing
		/// flows back to the caller.
		/// </summary>
		protected override void OnActiveTabChanged(TabControlEventArgs e) {
			BootstrapPageControlEventHandler handler = (BootstrapPageControlEventHandler)Events[EventActiveTabChanged];
			if(handler != null) {
				e = new BootstrapPageControlEventArgs((BootstrapTabPage)e.Tab);
				handler(this, (BootstrapPageControlEventArgs)e);
			}
		}
		/// <summary>
		/// Follows the same pattern as OnTabClick. The ref parameter lets a Cancel that an
		/// ActiveTabChanging handler sets on the new args reach whoever called this method.
		/// </summary>
		protected override void OnActiveTabChanging(ref TabControlCancelEventArgs e) {
			BootstrapPageControlCancelEventHandler handler = (BootstrapPageControlCancelEventHandler)Events[EventActiveTabChanging];
			if(handler != null) {
				e = new BootstrapPageControlCancelEventArgs((BootstrapTabPage)e.Tab);
				handler(this, (BootstrapPageControlCancelEventArgs)e);
			}
		}
		/// <summary>
		/// Raises TabCommand. The Bootstrap args constructor needs a CommandEventArgs, so one is
		/// rebuilt from the incoming CommandName and CommandArgument, and the command source is
		/// carried over as is. As in OnActiveTabChanged, the reassigned e stays local to this
		/// method.
		/// </summary>
		protected override void OnTabCommand(TabControlCommandEventArgs e) {
			BootstrapPageControlCommandEventHandler handler = (BootstrapPageControlCommandEventHandler)Events[EventTabCommand];
			if(handler != null) {
				CommandEventArgs comandArgs = new CommandEventArgs(e.CommandName, e.CommandArgument);
				e = new BootstrapPageControlCommandEventArgs((BootstrapTabPage)e.Tab, e.CommandSource, comandArgs);
				handler(this, (BootstrapPageControlCommandEventArgs)e);
			}
		}
		#region Obsolete Properties
		/// <summary>
		/// Every property in this region only forwards to the base. The attributes keep these
		/// properties out of the Properties window, IntelliSense and designer serialization, so the
		/// designer does not write their values to markup. Assignments made from code still reach
		/// the base.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override string Theme {
			get { return base.Theme; }
			set { base.Theme = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override ITemplate SpaceAfterTabsTemplate {
			get { return base.SpaceAfterTabsTemplate; }
			set { base.SpaceAfterTabsTemplate = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override ITemplate SpaceBeforeTabsTemplate {
			get { return base.SpaceBeforeTabsTemplate; }
			set { base.SpaceBeforeTabsTemplate = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override BorderWrapper Border {
			get { return base.Border;  }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override Border BorderBottom {
			get { return base.BorderBottom;  }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override Border BorderLeft {
			get { return base.BorderLeft;  }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override Border BorderRight {
			get { return base.BorderRight;  }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override Border BorderTop {
			get { return base.BorderTop;  }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override Color BorderColor {
			get { return base.BorderColor; }
			set { base.BorderColor = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override BorderStyle BorderStyle {
			get { return base.BorderStyle; }
			set { base.BorderStyle = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override Unit BorderWidth {
			get { return base.BorderWidth; }
			set { base.BorderWidth = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override FontInfo Font {
			get { return base.Font; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override Color ForeColor {
			get { return base.ForeColor; }
			set { base.ForeColor = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Localizable(false),
		Browsable(false)
		]
		public override string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		/// <summary>
		/// Members declared with 'new', like this one, hide non-virtual base members instead of
		/// overriding them. A call through an ASPxPageControl-typed reference binds to the base
		/// member directly, and it gets the same result because the hiding member only forwards.
		/// </summary>
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public Paddings Paddings {
			get { return base.Paddings; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public Unit TabSpacing {
			get { return base.TabSpacing; }
			set { base.TabSpacing = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public Unit ScrollButtonsIndent {
			get { return base.ScrollButtonsIndent; }
			set { base.ScrollButtonsIndent = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public Unit ScrollButtonSpacing {
			get { return base.ScrollButtonSpacing; }
			set { base.ScrollButtonSpacing = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		public override DisabledStyle DisabledStyle {
			get { return base.DisabledStyle; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public LoadingPanelStyle LoadingPanelStyle {
			get { return base.LoadingPanelStyle; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public TabStyle ActiveTabStyle {
			get { return base.ActiveTabStyle; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public TabStyle TabStyle {
			get { return base.TabStyle; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public ContentStyle ContentStyle {
			get { return base.ContentStyle; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public ButtonStyle ScrollButtonStyle {
			get { return base.ScrollButtonStyle; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public SpaceTabTemplateStyle SpaceAfterTabsTemplateStyle {
			get { return base.SpaceAfterTabsTemplateStyle; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public SpaceTabTemplateStyle SpaceBeforeTabsTemplateStyle {
			get { return base.SpaceBeforeTabsTemplateStyle; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public LinkStyle LinkStyle {
			get { return base.LinkStyle; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public string ImageFolder {
			get { return base.ImageFolder; }
			set { base.ImageFolder = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public string SpriteCssFilePath {
			get { return base.SpriteCssFilePath; }
			set { base.SpriteCssFilePath = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public string SpriteImageUrl {
			get { return base.SpriteImageUrl; }
			set { base.SpriteImageUrl = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public TabImageProperties ActiveTabImage {
			get { return base.ActiveTabImage; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public TabImageProperties TabImage {
			get { return base.TabImage; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public ButtonImageProperties ScrollLeftButtonImage {
			get { return base.ScrollLeftButtonImage; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public ButtonImageProperties ScrollRightButtonImage {
			get { return base.ScrollRightButtonImage; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public ImageProperties LoadingPanelImage {
			get { return base.LoadingPanelImage; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public bool AccessibilityCompliant {
			get { return base.AccessibilityCompliant; }
			set { base.AccessibilityCompliant = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public bool EnableHotTrack {
			get { return base.EnableHotTrack; }
			set { base.EnableHotTrack = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public DefaultBoolean RightToLeft {
			get { return base.RightToLeft; }
			set { base.RightToLeft = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public bool EnableTabScrolling {
			get { return base.EnableTabScrolling; }
			set { base.EnableTabScrolling = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public TabPosition TabPosition {
			get { return base.TabPosition; }
			set { base.TabPosition = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public ImagesBase ParentImages {
			get { return base.ParentImages; }
			set { base.ParentImages = value; }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)
		]
		new public StylesBase ParentStyles {
			get { return base.ParentStyles; }
			set { base.ParentStyles = value; }
		}
		#endregion Obsolete Properties
		/// <summary>
		/// Registers only the shared Bootstrap system CSS, using DesignMode to pick the case. The
		/// base method is not called, so the base registration does not run for this control.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		/// <summary>
		/// Ties the include-script state check to IsScriptEnabled instead of the base rule.
		/// </summary>
		protected override bool IsStateIncludeScriptEnabled() {
			return IsScriptEnabled();
		}
		/// <summary>
		/// Keeps the base include scripts, then adds the shared Bootstrap scripts, then the tab
		/// control script, in that order. The tab script is registered with BootstrapMenu as its
		/// resource owner type rather than this class.
		/// </summary>
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapMenu), "DevExpress.Web.Bootstrap.Scripts.TabControl.js");
		}
		/// <summary>
		/// Adds loading-panel client settings only when a loading panel exists and
		/// SettingsLoadingPanel.Enabled is true, and HasLoadingDiv tells the helper whether the
		/// loading div is present. Otherwise the dictionary holds just what the base put there.
		/// </summary>
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			if (HasLoadingPanel() && SettingsLoadingPanel.Enabled)
				BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, HasLoadingDiv());
		}
		/// <summary>
		/// Client-side class name used to create the browser object for this control.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientPageControl";
		}
		/// <summary>
		/// All markup comes from one BootstrapPageControlMainControl child built around this
		/// control, and the base hierarchy is not created.
		/// </summary>
		protected override void CreateControlHierarchy() {
			Controls.Add(new BootstrapPageControlMainControl(this));
		}
		/// <summary>
		/// Empty, so the base preparation step does not run over the Bootstrap hierarchy.
		/// </summary>
		protected override void PrepareControlHierarchy() {
		}
		/// <summary>
		/// Takes the base URL and maps the placeholder 'javascript:;' to an empty string, leaving
		/// every other value unchanged. For example, 'javascript:;' from the base becomes '', while
		/// any other string, such as a page URL, is returned as it came.
		/// </summary>
		protected internal override string GetTabNavigateUrl(TabBase tabBase, bool isActive) {
			var link = base.GetTabNavigateUrl(tabBase, isActive);
			return link == "javascript:;" ? string.Empty : link;
		}
		/// <summary>
		/// Adds CssClasses to the base state-managed objects so its settings are tracked, saved and
		/// restored with view state. Reading the property here also creates it if nothing did
		/// earlier.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses});
		}
		/// <summary>
		/// Interface view of CssClasses; it returns the same lazily created instance as the public
		/// property, typed as the shared tab-control base class.
		/// </summary>
		BootstrapTabControlCssClasses IBootstrapTabControlCssClassesOwner.CssClasses {
			get { return CssClasses; }
		}
	}
}
