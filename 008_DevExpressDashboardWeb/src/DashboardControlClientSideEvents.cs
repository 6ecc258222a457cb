/*
 * Declares the client-side event hooks that a dashboard control exposes to page markup. Each
 * property is a string of handler script that reads and writes through the base class's
 * GetEventHandler and SetEventHandler under a fixed key. AddEventNames reports those keys to the
 * base after the base's own names. The attributes shape design-time behaviour: an empty string as
 * default, no localization, parent notification and DevExpress serialization. The editor is named
 * by an assembly-qualified string, so the design assembly is not a compile-time dependency.
 */
using System;
using DevExpress.Utils.Serializing;
using System.Collections.Generic;
using DevExpress.DashboardWeb.Localization;
using DevExpress.Web;
using System.ComponentModel;
namespace DevExpress.DashboardWeb {
	/// <summary>
	/// Holds no fields of its own. Each property below forwards to the base handler storage, so the
	/// string key it passes is its only identity there.
	/// </summary>
	public class DashboardControlClientSideEvents : CallbackClientSideEventsBase {
		/// <summary>
		/// Empty string is the declared default, so designers and serializers treat an empty
		/// handler as unset. CustomizeMenuItems is the first key this class appends in
		/// AddEventNames.
		/// </summary>
		[DefaultValue("")]
		[LocalizableAttribute(false)]
		[NotifyParentProperty(true)]
		[XtraSerializableProperty()]
		[DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,CustomizeMenuItems")]
		[Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public string CustomizeMenuItems {
			// The literal key here must match the setter's key exactly. If the two differ, a value
			// written through the setter is not the one this getter reads.
			get { return GetEventHandler("CustomizeMenuItems"); }
			// Forwards the value unchanged, including null or empty strings, and leaves to the
			// base how an empty handler is stored.
			set { SetEventHandler("CustomizeMenuItems", value); }
		}
		/// <summary>
		/// Uses the same attributes as the property above, written as one comma-separated bracket
		/// list, which C# treats the same as separate brackets. Its key, DashboardStateChanged, is
		/// appended second.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		XtraSerializableProperty(),
		DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,DashboardStateChanged"),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")
		]
		public string DashboardStateChanged {
			get { return GetEventHandler("DashboardStateChanged"); }
			set { SetEventHandler("DashboardStateChanged", value); }
		}
		/// <summary>
		/// Key DashboardChanged, appended third. It differs from DashboardStateChanged by one word,
		/// so a slip between the two literals would store one handler in the other's slot.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		XtraSerializableProperty(),
		DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,DashboardChanged"),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")
		]
		public string DashboardChanged {
			get { return GetEventHandler("DashboardChanged"); }
			set { SetEventHandler("DashboardChanged", value); }
		}
		/// <summary>
		/// Key BeforeRender, appended fourth in AddEventNames.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		XtraSerializableProperty(),
		DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,BeforeRender"),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")
		]
		public string BeforeRender {
			get { return GetEventHandler("BeforeRender"); }
			set { SetEventHandler("BeforeRender", value); }
		}
		/// <summary>
		/// Hides the base property with new only to attach this class's designer and serialization
		/// attributes. Both accessors delegate to base.CustomDataCallback, so a base-typed
		/// reference reads and writes the same value. Its name is not among those appended in
		/// AddEventNames.
		/// </summary>
		[
		DefaultValue(""),
		NotifyParentProperty(true),
		LocalizableAttribute(false),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,CustomDataCallback"),
		XtraSerializableProperty()]
		public new string CustomDataCallback {
			get { return base.CustomDataCallback; }
			set { base.CustomDataCallback = value; }
		}
		/// <summary>
		/// The description resource key names ItemActionAvailabilityChanged. The handler key used
		/// by the accessors and by AddEventNames, where it is fifth, is ActionAvailabilityChanged.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,ItemActionAvailabilityChanged"),
		XtraSerializableProperty()]
		public string ActionAvailabilityChanged {
			get { return GetEventHandler("ActionAvailabilityChanged"); }
			set { SetEventHandler("ActionAvailabilityChanged", value); }
		}
		/// <summary>
		/// Key DynamicLookUpValuesLoaded, appended sixth. The capital U in LookUp is repeated
		/// exactly in AddEventNames.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,DynamicLookUpValuesLoaded"),
		XtraSerializableProperty()]
		public string DynamicLookUpValuesLoaded {
			get { return GetEventHandler("DynamicLookUpValuesLoaded"); }
			set { SetEventHandler("DynamicLookUpValuesLoaded", value); }
		}
		/// <summary>
		/// Key ItemBeginUpdate, appended seventh, directly before ItemEndUpdate.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,ItemBeginUpdate"),
		XtraSerializableProperty()]
		public string ItemBeginUpdate {
			get { return GetEventHandler("ItemBeginUpdate"); }
			set { SetEventHandler("ItemBeginUpdate", value); }
		}
		/// <summary>
		/// Key ItemEndUpdate, appended eighth.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,ItemEndUpdate"),
		XtraSerializableProperty()]
		public string ItemEndUpdate {
			get { return GetEventHandler("ItemEndUpdate"); }
			set { SetEventHandler("ItemEndUpdate", value); }
		}
		/// <summary>
		/// Key DashboardBeginUpdate, appended ninth. The Dashboard pair follows the Item pair in
		/// AddEventNames, as it does in the declarations here.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,DashboardBeginUpdate"),
		XtraSerializableProperty()]
		public string DashboardBeginUpdate {
			get { return GetEventHandler("DashboardBeginUpdate"); }
			set { SetEventHandler("DashboardBeginUpdate", value); }
		}
		/// <summary>
		/// Key DashboardEndUpdate, appended tenth.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardControlClientSideEvents,DashboardEndUpdate"),
		XtraSerializableProperty()]
		public string DashboardEndUpdate {
			get { return GetEventHandler("DashboardEndUpdate"); }
			set { SetEventHandler("DashboardEndUpdate", value); }
		}
		/// <summary>
		/// From here on, the description key uses the DashboardClientSideEvents prefix instead of
		/// this class's name; this affects only the resource lookup, not the handler key.
		/// ItemCaptionToolbarUpdated is declared eleventh among the keyed properties but appended
		/// twenty-first. Declaration order and registration order differ, so check AddEventNames
		/// when adding a property.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,ItemCaptionToolbarUpdated"),
		XtraSerializableProperty()]
		public string ItemCaptionToolbarUpdated {
			get { return GetEventHandler("ItemCaptionToolbarUpdated"); }
			set { SetEventHandler("ItemCaptionToolbarUpdated", value); }
		}
		/// <summary>
		/// Key DashboardTitleToolbarUpdated, appended last (twenty-second), although it is declared
		/// twelfth among the keyed properties.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,DashboardTitleToolbarUpdated"),
		XtraSerializableProperty()]
		public string DashboardTitleToolbarUpdated {
			get { return GetEventHandler("DashboardTitleToolbarUpdated"); }
			set { SetEventHandler("DashboardTitleToolbarUpdated", value); }
		}
		/// <summary>
		/// Key ItemClick, appended eleventh.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,ItemClick"),
		XtraSerializableProperty()]
		public string ItemClick {
			get { return GetEventHandler("ItemClick"); }
			set { SetEventHandler("ItemClick", value); }
		}
		/// <summary>
		/// Key ItemVisualInteractivity, appended twelfth.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,ItemVisualInteractivity"),
		XtraSerializableProperty()]
		public string ItemVisualInteractivity {
			get { return GetEventHandler("ItemVisualInteractivity"); }
			set { SetEventHandler("ItemVisualInteractivity", value); }
		}
		/// <summary>
		/// Key ItemSelectionChanged, appended thirteenth.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,ItemSelectionChanged"),
		XtraSerializableProperty()]
		public string ItemSelectionChanged {
			get { return GetEventHandler("ItemSelectionChanged"); }
			set { SetEventHandler("ItemSelectionChanged", value); }
		}
		/// <summary>
		/// Key ItemElementCustomColor. It is declared before the widget properties but appended
		/// eighteenth, after ItemBeforeWidgetDisposed.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,ItemElementCustomColor"),
		XtraSerializableProperty()]
		public string ItemElementCustomColor {
			get { return GetEventHandler("ItemElementCustomColor"); }
			set { SetEventHandler("ItemElementCustomColor", value); }
		}
		/// <summary>
		/// Key ItemWidgetCreated, appended fourteenth. The three ItemWidget keys are appended one
		/// after another in the order declared here.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,ItemWidgetCreated"),
		XtraSerializableProperty()]
		public string ItemWidgetCreated {
			get { return GetEventHandler("ItemWidgetCreated"); }
			set { SetEventHandler("ItemWidgetCreated", value); }
		}
		/// <summary>
		/// Key ItemWidgetUpdating, appended fifteenth.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,ItemWidgetUpdating"),
		XtraSerializableProperty()]
		public string ItemWidgetUpdating {
			get { return GetEventHandler("ItemWidgetUpdating"); }
			set { SetEventHandler("ItemWidgetUpdating", value); }
		}
		/// <summary>
		/// Key ItemWidgetUpdated, appended sixteenth.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,ItemWidgetUpdated"),
		XtraSerializableProperty()]
		public string ItemWidgetUpdated {
			get { return GetEventHandler("ItemWidgetUpdated"); }
			set { SetEventHandler("ItemWidgetUpdated", value); }
		}
		/// <summary>
		/// Key ItemMasterFilterStateChanged, appended nineteenth.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,ItemMasterFilterStateChanged"),
		XtraSerializableProperty()]
		public string ItemMasterFilterStateChanged {
			get { return GetEventHandler("ItemMasterFilterStateChanged"); }
			set { SetEventHandler("ItemMasterFilterStateChanged", value); }
		}
		/// <summary>
		/// Key ItemDrillDownStateChanged, appended twentieth; it is the last keyed property
		/// declared.
		/// </summary>
		[
		DefaultValue(""),
		LocalizableAttribute(false),
		NotifyParentProperty(true),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DXDescription("DevExpress.DashboardWeb.DashboardClientSideEvents,ItemDrillDownStateChanged"),
		XtraSerializableProperty()]
		public string ItemDrillDownStateChanged {
			get { return GetEventHandler("ItemDrillDownStateChanged"); }
			set { SetEventHandler("ItemDrillDownStateChanged", value); }
		}
		/// <summary>
		/// Calls the base first so its names come before these, then appends twenty-two keys: one
		/// for each keyed property in this class plus ItemBeforeWidgetDisposed, which has no
		/// property here. List.Add does not check for duplicates, so a key the base already lists
		/// would be added a second time. A new event here follows the same pattern: a keyed
		/// property plus an entry in this list.
		/// </summary>
		protected override void AddEventNames(List<string> names) {
			base.AddEventNames(names);
			names.Add("CustomizeMenuItems");
			names.Add("DashboardStateChanged");
			names.Add("DashboardChanged");
			names.Add("BeforeRender");
			names.Add("ActionAvailabilityChanged");
			names.Add("DynamicLookUpValuesLoaded");
			names.Add("ItemBeginUpdate");
			names.Add("ItemEndUpdate");
			names.Add("DashboardBeginUpdate");
			names.Add("DashboardEndUpdate");
			names.Add("ItemClick");
			names.Add("ItemVisualInteractivity");
			names.Add("ItemSelectionChanged");
			names.Add("ItemWidgetCreated");
			names.Add("ItemWidgetUpdating");
			names.Add("ItemWidgetUpdated");
			names.Add("ItemBeforeWidgetDisposed");
			names.Add("ItemElementCustomColor");
			names.Add("ItemMasterFilterStateChanged");
			names.Add("ItemDrillDownStateChanged");
			names.Add("ItemCaptionToolbarUpdated");
			names.Add("DashboardTitleToolbarUpdated");
		}
	}
}
