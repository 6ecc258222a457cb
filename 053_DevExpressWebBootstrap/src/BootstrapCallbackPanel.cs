/*
 * A server panel whose content is rendered inside a single div and refreshed through client
 * callbacks. A callback's argument string is wrapped by RaiseCallbackEvent and handed to the
 * Callback handlers kept in Events. GetCallbackResult then renders PanelContent to an HTML string
 * between BeginRendering and EndRendering. The markup comes from a BSCallbackPanelControl wrapper,
 * which hosts PanelContent and copies the panel's attributes, CSS classes and client visibility
 * onto itself. DesignMode and HideContentOnCallback together decide whether a loading panel, a
 * loading div and callback animation are used, and what is sent to the client object. Many
 * inherited styling members are re-declared only to hide them from designers.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Drawing;
	using System.Drawing.Design;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;
	using DevExpress.Utils.Design;
	using DevExpress.Data.Utils;
	using ASPxResources = DevExpress.Web.ASPxWebControl;

	[
	DXWebToolboxItem(true)
	]
	[ToolboxBitmap(typeof(DralaBexBitmapAccess), "Bitmaps256.BootstrapCallbackPanel.bmp")]
	[LicenseProviderAttribute(typeof(DevExpress.Web.Bootstrap.Internal.BootstrapLicenseProvider))]
	[DXClientDocumentationProviderWeb("BootstrapCallbackPanel")]
	[Designer("DevExpress.Web.Bootstrap.Design.BootstrapCallbackPanelDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
	[DevExpress.Utils.ToolboxTabName("DX.18.1: Bootstrap Controls")]
	public class BootstrapCallbackPanel : ASPxPanelContainerBase, ISimpleRenderControl {
		/// <summary>
		/// Name of the panel's client script resource, registered together with this type in
		/// RegisterIncludeScripts after the shared Bootstrap scripts.
		/// </summary>
		protected internal const string BSCallbackPanelScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.CallbackPanel.js";
		/// <summary>
		/// Static key for the Callback handler list in Events. The add and remove accessors and
		/// OnCallback all use this same object, so all instances share one key.
		/// </summary>
		static readonly object EventCallback = new object();
		/// <summary>
		/// Backing field for CssClasses, created on first access and reused afterwards.
		/// </summary>
		BootstrapCallbackPanelCssClasses cssClasses;
		public BootstrapCallbackPanel() {
			// The license check runs in the constructor, so each instance is validated when it is
			// created.
			LicenseUtils.ValidateLicense(typeof(BootstrapCallbackPanel));
		}
		[
		Description("Fires when a round trip to the server has been initiated by a call to the client PerformCallback method."),
		Category("Action")
		]
		public event CallbackEventHandlerBase Callback {
			add { this.Events.AddHandler(EventCallback, value); }
			remove { this.Events.RemoveHandler(EventCallback, value); }
		}
		[
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable
		]
		public ContentControlCollection ContentCollection {
			// Exposes the inherited panel collection under the name used for inner-property markup
			// persistence.
			get { return PanelCollectionInternal; }
		}
		[
		DefaultValue(false),
		AutoFormatDisable,
		Description("Gets or sets a value that specifies whether a specific animation effect is used when a callback panel's content is updated via a callback."),
		Category("Behavior"),
		]
		public bool EnableCallbackAnimation {
			// Only forwards to the inherited flag. IsCallbackAnimationEnabled still returns false
			// whenever HideContentOnCallback is true.
			get { return EnableCallbackAnimationInternal; }
			set { EnableCallbackAnimationInternal = value; }
		}
		[
		DefaultValue(true),
		AutoFormatDisable,
		Description("Gets or sets whether callback result compression is enabled."),
		Category("Behavior")
		]
		public bool EnableCallbackCompression {
			get { return EnableCallbackCompressionInternal; }
			set { EnableCallbackCompressionInternal = value; }
		}
		[
		DefaultValue(false),
		AutoFormatDisable,
		Description("Gets or sets a value that specifies whether the panel's contents are hidden while a callback sent by the panel control is being processed on the server side."),
		Category("Behavior")
		]
		public bool HideContentOnCallback {
			get { return GetBoolProperty("HideContentOnCallback", false); }
			set {
				// Stored in the property state with false as default.
				SetBoolProperty("HideContentOnCallback", false, value);
				// LayoutChanged follows the store because this flag changes HasLoadingDiv,
				// IsCallbackAnimationEnabled and the client properties built in
				// GetCreateClientObjectProperties.
				LayoutChanged();
			}
		}
		[
		Browsable(false),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Category("Client-Side"),
		Description("Enables you to supply any server data that can then be parsed on the client.")
		]
		public Dictionary<string, object> JSProperties {
			// Returns the inherited dictionary itself, so callers add entries to it instead of
			// assigning a new one.
			get { return JSPropertiesInternal; }
		}
		[
		Category("Client-Side"),
		Description("Enables you to supply any server data that can then be parsed on the client.")
		]
		public event CustomJSPropertiesEventHandler CustomJSProperties {
			// Handlers go under the key declared on ASPxWebControl, aliased here as ASPxResources,
			// rather than under a key of this class.
			add { this.Events.AddHandler(ASPxResources.EventCustomJsProperties, value); }
			remove { this.Events.RemoveHandler(ASPxResources.EventCustomJsProperties, value); }
		}
		[
		Description("Provides access to CSS classes applied to visual elements of the Callback Panel control."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance"),
		AutoFormatEnable
		]
		public virtual BootstrapCallbackPanelCssClasses CssClasses{
			get {
				// Lazy creation: the collection is built with this panel as owner the first time
				// it is read.
				if (cssClasses == null)
					cssClasses = new BootstrapCallbackPanelCssClasses(this);
				return cssClasses;	
			}
		}
		[
		Description("Occurs after a callback sent by the current control has been processed on the server, but prior to the time the respective callback result render is formed."),
		]
		public event EventHandler BeforeGetCallbackResult {
			// EventBeforeGetCallbackResult is an inherited key; this class only adds and removes
			// handlers under it.
			add { Events.AddHandler(EventBeforeGetCallbackResult, value); }
			remove { Events.RemoveHandler(EventBeforeGetCallbackResult, value); }
		}
		[
		Description("Gets or sets the BootstrapCallbackPanel's client programmatic identifier."),
		Category("Client-Side"),
		DefaultValue(""),
		AutoFormatDisable,
		Localizable(false)
		]
		public string ClientInstanceName {
			get { return ClientInstanceNameInternal; }
			set { ClientInstanceNameInternal = value; }
		}
		[
		Description("Gets or sets a value that specifies the initial visibility state of a web control on the client."),
		Category("Client-Side"),
		Localizable(false),
		DefaultValue(true),
		AutoFormatDisable
		]
		public bool ClientVisible {
			get { return ClientVisibleInternal; }
			set { ClientVisibleInternal = value; }
		}
		[
		Category("Client-Side"),
		MergableProperty(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Gets an object that lists the client-side events specific to the BootstrapCallbackPanel."),
		AutoFormatDisable,
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapCallbackPanelClientSideEvents ClientSideEvents {
			// The cast relies on ClientSideEventsInternal holding the object made by
			// CreateClientSideEvents, which returns this type.
			get { return (BootstrapCallbackPanelClientSideEvents)ClientSideEventsInternal; }
		}
		[
		Description("Provides access to the loading panel settings."),
		Category("Settings"),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public SettingsLoadingPanel SettingsLoadingPanel {
			// Re-declares the inherited settings with designer and persistence attributes; the
			// value still comes from the base.
			get { return base.SettingsLoadingPanel; }
		}
		protected override ContentControlCollection CreateContentControlCollection() {
			return new ContentControlCollection(this);
		}
		protected override ContentControl CreateDefaultPanelContent() {
			return new ContentControl();
		}
		protected override bool HasLoadingPanel() {
			// The loading panel exists only at run time. In design mode both this method and
			// HasLoadingDiv return false.
			return !DesignMode;
		}
		protected override bool HasLoadingDiv() {
			// The loading div also needs visible content. For example, DesignMode false with
			// HideContentOnCallback true gives false, while both false gives true.
			return !DesignMode && !HideContentOnCallback;
		}
		protected override ClientSideEventsBase CreateClientSideEvents() {
			return new BootstrapCallbackPanelClientSideEvents();
		}
		protected internal override bool IsCallBacksEnabled() {
			// Callbacks are enabled unconditionally, and IsServerSideEventsAssigned likewise
			// returns true even when no Callback handler is attached.
			return true;
		}
		protected internal override bool IsCallbackAnimationEnabled() {
			// Animation needs both the base flag and visible content. With HideContentOnCallback
			// true this returns false even if EnableCallbackAnimation is true.
			return base.IsCallbackAnimationEnabled() && !HideContentOnCallback;
		}
		protected override bool IsServerSideEventsAssigned() {
			return true;
		}
		protected override void CreateControlHierarchy() {
			// All output goes through one wrapper control; the wrapper's own
			// CreateControlHierarchy attaches PanelContent inside it.
			ControlsBase.Add(new BSCallbackPanelControl(this));
		}
		public override void RegisterStyleSheets() {
			// Only the shared Bootstrap CSS is registered here, and the base implementation is not
			// called.
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientCallbackPanel";
		}
		protected override void RegisterIncludeScripts() {
			// Order of registration: base control scripts first, then the shared Bootstrap
			// scripts, then the panel's own script resource.
			base.RegisterIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapCallbackPanel), BSCallbackPanelScriptResourceName);
		}
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			// Only the false case is written explicitly. When HideContentOnCallback is true, the
			// hideContentOnCallback key is left out of the properties.
			if(!HideContentOnCallback)
				properties.Add("hideContentOnCallback", false);
			// Loading panel options are added only outside design mode and when enabled.
			// HasLoadingDiv tells the helper whether a loading div accompanies the panel.
			if(HasLoadingPanel() && SettingsLoadingPanel.Enabled)
				BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, HasLoadingDiv());
		}
		protected virtual void OnCallback(CallbackEventArgsBase e) {
			// Looks up the delegate combined by the Callback add accessor. With no handlers
			// nothing runs, and a result is still rendered afterwards.
			CallbackEventHandlerBase handler = Events[EventCallback] as CallbackEventHandlerBase;
			if(handler != null)
				handler(this, e);
		}
		protected override object GetCallbackResult() {
			// The callback result is the content rendered as an HTML string, not a data object.
			return GetCallbackResultHtml();
		}
		protected virtual string GetCallbackResultHtml() {
			ContentControl pc = GetCallbackResultControl();
			// With no content control, an empty string is returned without entering rendering
			// mode.
			if(pc == null)
				return string.Empty;
			// EndRendering sits in finally, so the rendering state is closed even if rendering the
			// content throws.
			BeginRendering();
			try {
				return RenderUtils.GetRenderResult(pc);
			} finally {
				EndRendering();
			}
		}
		protected virtual ContentControl GetCallbackResultControl() {
			// Virtual hook that decides which control is rendered as the callback result; by
			// default it is the panel content.
			return PanelContent;
		}
		protected override void RaiseCallbackEvent(string eventArgument) {
			// The raw client argument string is wrapped unchanged and passed to the Callback
			// handlers.
			CallbackEventArgsBase e = new CallbackEventArgsBase(eventArgument);
			OnCallback(e);
		}
		#region hidden properties
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Theme {
			// This member and the ones below are re-declared only to hide them from the property
			// grid and designer serialization, and most also from IntelliSense. Each forwards to
			// the base member.
			get { return base.Theme; }
			set { base.Theme = value; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new PanelCollection PanelCollection {
			get { return base.PanelCollection; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool EncodeHtml {
			// Unlike its neighbours, EncodeHtml has no EditorBrowsable(Never), so it stays visible
			// in IntelliSense while hidden from the property grid.
			get { return base.EncodeHtml; }
			set { base.EncodeHtml = value; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BorderColor {
			get { return base.BorderColor; }
			set { base.BorderColor = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderStyle BorderStyle {
			get { return base.BorderStyle; }
			set { base.BorderStyle = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit BorderWidth {
			get { return base.BorderWidth; }
			set { base.BorderWidth = value; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FontInfo Font {
			get { return base.Font; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color ForeColor {
			get { return base.ForeColor; }
			set { base.ForeColor = value; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Localizable(false)]
		public override string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override DisabledStyle DisabledStyle {
			get { return base.DisabledStyle; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public LoadingPanelStyle LoadingPanelStyle {
			get { return null; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public LinkStyle LinkStyle {
			get { return base.LinkStyle; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public ImageProperties LoadingPanelImage {
			get { return null; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagesBase ParentImages {
			get { return base.ParentImages; }
			set { base.ParentImages = value; }
		}
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new StylesBase ParentStyles {
			get { return base.ParentStyles; }
			set { base.ParentStyles = value; }
		}
		#endregion hidden properties
	}
	/// <summary>
	/// Adds nothing to the inherited callback client events. It is the concrete type that
	/// CreateClientSideEvents returns and ClientSideEvents casts to.
	/// </summary>
	public class BootstrapCallbackPanelClientSideEvents : CallbackClientSideEventsBase {
		public BootstrapCallbackPanelClientSideEvents() : base() { }
	}
}

namespace DevExpress.Web.Bootstrap.Internal {
	using System.Web.UI;
	using DevExpress.Web.Internal;

	/// <summary>
	/// Root div wrapper for the panel: it hosts the panel's content control and takes the panel's
	/// attributes, CSS classes and client visibility.
	/// </summary>
	public class BSCallbackPanelControl : ASPxInternalWebControl {
		public BSCallbackPanelControl(BootstrapCallbackPanel panel) {
			Panel = panel;
		}
		/// <summary>
		/// The setter is private and is only assigned in the constructor.
		/// </summary>
		protected BootstrapCallbackPanel Panel { get; private set; }
		protected override void CreateControlHierarchy() {
			// When the panel has no content, the wrapper renders an empty div.
			if(Panel.PanelContent != null)
				Controls.Add(Panel.PanelContent);
		}
		protected override void PrepareControlHierarchy() {
			// The wrapper div is the element actually written out, so the panel's attributes are
			// copied onto it.
			RenderUtils.AssignAttributes(Panel, this);
			// Adds the default DX class together with the class string from the panel's
			// CssClasses.
			RenderUtils.AppendDefaultDXClassName(this, Panel.CssClasses.GetControlCssClassForRender());
			// Visibility of the div follows the panel's IsClientVisible result.
			RenderUtils.SetVisibility(this, Panel.IsClientVisible(), true);
		}
		protected override bool HasRootTag() { return true; }
		/// <summary>
		/// HasRootTag returning true, together with this TagKey, makes the wrapper emit its own div
		/// element.
		/// </summary>
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
	}
}
