/*
 * A server-side form layout built on the base form layout that swaps in Bootstrap pieces: its own
 * properties object, its own layout items, one child render control, Bootstrap CSS and client
 * scripts. Item data-binding hooks are raised again with Bootstrap-typed event arguments, but only
 * when a handler is attached. Many inherited appearance members are declared again only to hide
 * them from designers and editors. CssClasses is created lazily and added to the view-state
 * objects, so its values survive postbacks. CreateControlHierarchy adds the child control, which
 * later reads LayoutType and CssClasses in its own PrepareControlHierarchy.
 */
using System;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// The license provider attribute pairs with the constructor, which checks the license whenever
	/// an instance is created.
	/// </summary>
	[
	Designer("DevExpress.Web.Bootstrap.Design.BootstrapFormLayoutDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	DXClientDocumentationProviderWeb("BootstrapFormLayout"),
	DXWebToolboxItem(true),
	ToolboxTabName("DX.18.1: Bootstrap Controls"),
	LicenseProvider(typeof(BootstrapLicenseProvider))
	]
	public class BootstrapFormLayout : 
		DevExpress.Web.ASPxFormLayout, DevExpress.Web.Internal.ISimpleRenderControl {
		/// <summary>
		/// Resource key passed to RegisterIncludeScript when the client script for this control is
		/// included.
		/// </summary>
		protected internal const string BSFormLayoutScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.FormLayout.js";

		/// <summary>
		/// Backing field for CssClasses; it stays null until that getter first runs.
		/// </summary>
		BootstrapFormLayoutCssClasses cssClasses;

		public BootstrapFormLayout() {
			// The check always uses typeof(BootstrapFormLayout), so subclasses such as the dialog
			// layout are checked against this type too.
			LicenseUtils.ValidateLicense(typeof(BootstrapFormLayout));
		}
		
		/// <summary>
		/// Replaces the base stylesheet registration with the Bootstrap system CSS;
		/// base.RegisterStyleSheets is not called.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}

		#region Properties
		[
		AutoFormatEnable(), Category("Appearance"), Description("Provides access to CSS classes applied to visual elements of the Form Layout control."),
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public virtual BootstrapFormLayoutCssClasses CssClasses { get { 
				// Creates the class set on first access, bound to this control;
				// GetStateManagedObjects reads this property, so view-state handling can create it
				// as well.
				if(cssClasses == null) {
					cssClasses = new BootstrapFormLayoutCssClasses(this);
				}
				return cssClasses; 
			}
		}

		/// <summary>
		/// Stored on the Properties object, not in a field; the render control checks it for
		/// Horizontal to mark the main div as a horizontal form.
		/// </summary>
		[
		AutoFormatEnable(), Category("Layout"), DefaultValue(FormLayoutType.Horizontal), Description("Specify how layout item caption and layout item contents are stacked.")
		]
		public FormLayoutType LayoutType { get { return Properties.LayoutType; } set { Properties.LayoutType = value; } }
		/// <summary>
		/// The explicit cast throws InvalidCastException if Root.SettingsItemCaptions is not a
		/// BootstrapLayoutItemCaptionSettings.
		/// </summary>
		[
		AutoFormatEnable(), Category("Layout"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), 
		Description("Provides access to the layout item caption settings within the BootstrapFormLayout control."), 
		NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapLayoutItemCaptionSettings SettingsItemCaptions { get { return (BootstrapLayoutItemCaptionSettings)Root.SettingsItemCaptions; } }
		/// <summary>
		/// Declared with new, so code holding a base-class reference reaches the base property, not
		/// this one.
		/// </summary>
		[
		AutoFormatEnable(), Category("Layout"), 
		Description("Provides access to the help text settings within the BootstrapFormLayout control."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapLayoutItemHelpTextSettings SettingsItemHelpTexts { get { return (BootstrapLayoutItemHelpTextSettings)Root.SettingsItemHelpTexts; } }
		/// <summary>
		/// Same cast rule as SettingsItemCaptions: Root.SettingsItems must be a
		/// BootstrapLayoutGroupItemSettings or the getter throws.
		/// </summary>
		[AutoFormatEnable(), Category("Layout"), Description("Provides access to the layout item settings within the BootstrapFormLayout control."),
		 DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapLayoutGroupItemSettings SettingsItems { get { return (BootstrapLayoutGroupItemSettings)Root.SettingsItems; } }
		/// <summary>
		/// Taken from the Bootstrap properties object, so the collection is typed as
		/// BootstrapLayoutItemCollection; a base-typed reference reaches the base Items.
		/// </summary>
		[
		AutoFormatEnable(), Category("Misc"), Description("Provides access to the Form Layout control's item collection."), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), MergableProperty(false)
		]
		public new BootstrapLayoutItemCollection Items { get { return Properties.Items; } }
		/// <summary>
		/// Handlers go into the Events list under the inherited key, where OnLayoutItemDataBinding
		/// looks them up by the Bootstrap delegate type.
		/// </summary>
		[Category("Data"), Description("Occurs on the server side before a text cell has been rendered.")]
		public event BootstrapLayoutItemDataBindingEventHandler LayoutItemDataBinding {
			add { Events.AddHandler(EventLayoutItemDataBinding, value); }
			remove { Events.RemoveHandler(EventLayoutItemDataBinding, value); }
		}
		/// <summary>
		/// Uses the inherited data-bound key, which OnLayoutItemDataBound reads to find these
		/// handlers.
		/// </summary>
		[Category("Data"), Description("Occurs after a layout item has been bound to a data source field.")]
		public event BootstrapLayoutItemDataBoundEventHandler LayoutItemDataBound {
			add { Events.AddHandler(EventLayoutItemDataBound, value); }
			remove { Events.RemoveHandler(EventLayoutItemDataBound, value); }
		}

		/// <summary>
		/// Alias that reads and writes ColumnCount, so both names hold one value.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int ColCount { get { return ColumnCount; } set { ColumnCount = value; } }
		/// <summary>
		/// Forwards to the base column count; kept out of the property grid, editor completion and
		/// serialization.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new int ColumnCount { get { return base.ColumnCount; } set { base.ColumnCount = value; } }
		#endregion

		/// <summary>
		/// Casts the base properties to the type that CreateProperties returns; the cast holds only
		/// as long as CreateProperties keeps returning that type.
		/// </summary>
		protected internal new BootstrapFormLayoutProperties Properties { get { return (BootstrapFormLayoutProperties)base.Properties; } }
		#region Hidden
		/// <summary>
		/// Every member from here to the end of the region only forwards to the base and is hidden
		/// from the property grid, editor completion and serialization; values set in code still
		/// reach the base control.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override System.Drawing.Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderWrapper Border { get { return base.Border; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderTop { get { return base.BorderTop; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Paddings Paddings { get { return base.Paddings; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FontInfo Font { get { return base.Font; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override System.Drawing.Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Localizable(false)]
		public override string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Cursor { get { return base.Cursor; } set { base.Cursor = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Theme { get { return base.Theme; } set { base.Theme = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FormLayoutStyles Styles { get { return base.Styles; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool AccessibilityCompliant { get { return base.AccessibilityCompliant; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DefaultBoolean RightToLeft {
			get { return base.RightToLeft; }
			set { base.RightToLeft = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool AlignItemCaptions { get { return base.AlignItemCaptions; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override int LeftAndRightCaptionsWidth { get { return base.LeftAndRightCaptionsWidth; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit NestedControlWidth { get { return base.NestedControlWidth; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new FormLayoutAdaptivitySettings SettingsAdaptivity { get { return base.SettingsAdaptivity; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool UseDefaultPaddings { get { return base.UseDefaultPaddings; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit Height { get { return base.Height; } set { base.Height = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		#endregion
		
		/// <summary>
		/// Base-class factory; returning the Bootstrap type keeps the cast in Properties valid.
		/// </summary>
		protected internal override FormLayoutProperties CreateProperties() { return new BootstrapFormLayoutProperties(this); }
		/// <summary>
		/// Base-class factory for new items; it returns the Bootstrap item type.
		/// </summary>
		protected override LayoutItem CreateNewLayoutItem() { return new BootstrapLayoutItem(); }
		/// <summary>
		/// Adds one item per property that TypeDescriptor reports for the data item, in that order,
		/// skipping any property whose type the nested-control helper does not allow; a data item
		/// with no allowed properties yields no items.
		/// </summary>
		protected override void CreatePlainLayoutByData(object dataItem) {
			foreach(System.ComponentModel.PropertyDescriptor descriptor in System.ComponentModel.TypeDescriptor.GetProperties(dataItem)) {
				if(BootstrapNestedControlHelper.IsAllowedDataType(descriptor.PropertyType)) {
					AddNewLayoutItem(descriptor);
				}
			}
		}
		/// <summary>
		/// Filter type used when CreateControlHierarchy walks the tree to ensure child controls.
		/// </summary>
		protected override Type GetCreateControlHierarchyEnsureChildFilteredType() {
			return typeof(BootstrapLayoutItemNestedControlsContainer);
		}
		
		/// <summary>
		/// With no handler attached nothing is raised; otherwise a new Bootstrap args object wraps
		/// the same layout item, so handlers receive that new object and not the caller's e.
		/// </summary>
		protected override void OnLayoutItemDataBinding(LayoutItemDataBindingEventArgs e) {
			BootstrapLayoutItemDataBindingEventHandler onLayoutItemDataBinding = Events[EventLayoutItemDataBinding] as BootstrapLayoutItemDataBindingEventHandler;
			if(onLayoutItemDataBinding != null) {
				e = new BootstrapLayoutItemDataBindingEventArgs(e.LayoutItem);
				onLayoutItemDataBinding(this, (BootstrapLayoutItemDataBindingEventArgs)e);
			}
		}
		/// <summary>
		/// Same pattern as OnLayoutItemDataBinding, but it carries both the layout item and the
		/// bound nested control value; base is not called, so only handlers of the Bootstrap
		/// delegate type run.
		/// </summary>
		protected override void OnLayoutItemDataBound(LayoutItemDataBoundEventArgs e) {
			BootstrapLayoutItemDataBoundEventHandler onLayoutItemDataBound = Events[EventLayoutItemDataBound] as BootstrapLayoutItemDataBoundEventHandler;
			if(onLayoutItemDataBound != null) {
				e = new BootstrapLayoutItemDataBoundEventArgs(e.LayoutItem, e.NestedControlValue);
				onLayoutItemDataBound(this, (BootstrapLayoutItemDataBoundEventArgs)e);
			}
		}

		/// <summary>
		/// Adds the single render control, then forces child control creation down the tree,
		/// filtered by the container type above.
		/// </summary>
		protected override void CreateControlHierarchy() {
			Controls.Add(CreateFormLayoutControl());
			FormLayoutRenderHelper.EnsureChildControlsRecursive(this, GetCreateControlHierarchyEnsureChildFilteredType());
		}
		/// <summary>
		/// Virtual so that subclasses can supply their own render control; the dialog layout
		/// returns its dialog variant.
		/// </summary>
		protected virtual BootstrapFormLayoutControl CreateFormLayoutControl() {
			return new BootstrapFormLayoutControl(this);
		}
		/// <summary>
		/// Left empty; attributes and classes are applied in the render control's own
		/// PrepareControlHierarchy.
		/// </summary>
		protected override void PrepareControlHierarchy() { }

		/// <summary>
		/// Keeps the base registration, then adds the shared Bootstrap scripts, and then this
		/// control's embedded script.
		/// </summary>
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapFormLayout), BSFormLayoutScriptResourceName);
		}

		/// <summary>
		/// Fixed client class name, exposed internally so that other code can read it without the
		/// protected override.
		/// </summary>
		protected internal string GetClientObjectClassNameInternal() {
			return "dx.BootstrapClientFormLayout";
		}
		protected override string GetClientObjectClassName() {
			return GetClientObjectClassNameInternal();
		}
		/// <summary>
		/// Appends CssClasses to the base list so that its state is tracked, saved and loaded with
		/// the control's view state; reading the property here creates it if needed.
		/// </summary>
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new System.Web.UI.IStateManager[] { CssClasses });
		}
	}
}
