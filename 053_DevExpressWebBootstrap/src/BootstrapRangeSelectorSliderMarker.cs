/*
 * Describes the markers shown on range selector sliders and produces their client JSON settings.
 * Scalar options live in the inherited property store. The Format object is created on first
 * access and kept in a field; Assign copies it, and it joins the view-state managed objects so its
 * state persists with the marker's. The padding and placeholder setters pass each value through
 * CommonUtils.CheckNegativeValue before storing it. CollectCustomProperties emits the client text
 * callback as a script value, and the IClientCustomModifier implementation names the argument
 * given to client handlers.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Utils.Serializing;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Drawing.Design;
using System.Web.UI;
using DevExpress.Utils;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapRangeSelectorSliderMarker : JsonProperties, IClientCustomModifier {
		/// <summary>
		/// Empty script text, wrapped by GetDefaultCustomizeTextScript as the default for the
		/// "customizeText" JSON entry.
		/// </summary>
		internal const string DefaultCustomizeText = "";
		internal const int DefaultPaddingLeftRight = 4;
		internal const int DefaultPaddingTopBottom = 2;
		internal const int DefaultPlaceholderHeight = 0;
		/// <summary>
		/// Backing field for Format; it stays null until the getter first runs.
		/// </summary>
		BootstrapUIWidgetFormat format;
		public BootstrapRangeSelectorSliderMarker(IPropertiesOwner owner) : base(owner) { }
		[DefaultValue(""), NotifyParentProperty(true), Localizable(false),
		 Description("Specifies a client callback function that returns the text to be displayed by slider markers."),
		 Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		 AutoFormatDisable]
		public string OnClientCustomizeText {
			get { return GetStringProperty("OnClientCustomizeText", ""); }
			set { SetStringProperty("OnClientCustomizeText", "", value); }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		 PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), JsonBasicProperty, AutoFormatEnable,
		 Description("Formats a value before it is displayed in a slider marker.")]
		public BootstrapUIWidgetFormat Format {
			// Created on first read, so Format never returns null. With no setter, callers change
			// it in place or through Assign.
			get {
				if(format == null)
					format = new BootstrapUIWidgetFormat();
				return format;
			}
		}
		[AutoFormatDisable, JsonBasicProperty, DefaultValue(DefaultPaddingLeftRight), NotifyParentProperty(true),
		 Description("Specifies the empty space between the marker's left and right borders and the marker's text.")]
		public int PaddingLeftRight {
			get { return GetIntProperty("PaddingLeftRight", DefaultPaddingLeftRight); }
			set {
				// Every write goes through CommonUtils.CheckNegativeValue before SetIntProperty.
				// PaddingTopBottom and PlaceholderHeight follow the same pattern with their own
				// names.
				CommonUtils.CheckNegativeValue(value, "PaddingLeftRight");
				SetIntProperty("PaddingLeftRight", DefaultPaddingLeftRight, value);
			}
		}
		[NotifyParentProperty(true), DefaultValue(DefaultPaddingTopBottom), JsonBasicProperty, AutoFormatDisable, 
		 Description("Specifies the empty space between the marker's top and bottom borders and the marker's text.")]
		public int PaddingTopBottom {
			get { return GetIntProperty("PaddingTopBottom", DefaultPaddingTopBottom); }
			set {
				CommonUtils.CheckNegativeValue(value, "PaddingTopBottom");
				SetIntProperty("PaddingTopBottom", DefaultPaddingTopBottom, value);
			}
		}
		[NotifyParentProperty(true), AutoFormatDisable, JsonBasicProperty, DefaultValue(DefaultPlaceholderHeight),
		 Description("Specifies the height of the space reserved for slider markers in pixels.")]
		public int PlaceholderHeight {
			get { return GetIntProperty("PlaceholderHeight", DefaultPlaceholderHeight); }
			set {
				CommonUtils.CheckNegativeValue(value, "PlaceholderHeight");
				SetIntProperty("PlaceholderHeight", DefaultPlaceholderHeight, value);
			}
		}
		[NotifyParentProperty(true), DefaultValue(true), AutoFormatDisable, JsonBasicProperty, Description("Indicates whether or not the slider markers are visible.")]
		public bool Visible {
			get { return GetBoolProperty("Visible", true); }
			set { SetBoolProperty("Visible", true, value); }
		}
		[Description("Gets or sets the name of a CSS class applied to the slider marker's vector polygon element."), DefaultValue(""),
		 NotifyParentProperty(true), AutoFormatEnable, Localizable(false)]
		public string PolygonCssClass {
			get { return GetStringProperty("PolygonCssClass", ""); }
			set { SetStringProperty("PolygonCssClass", "", value); }
		}
		[Description("Gets or sets the name of a CSS class applied to the slider marker's text element."), DefaultValue(""),
		 NotifyParentProperty(true), AutoFormatEnable, Localizable(false)]
		public string TextCssClass {
			get { return GetStringProperty("TextCssClass", ""); }
			set { SetStringProperty("TextCssClass", "", value); }
		}
		/// <summary>
		/// Format is copied with its own Assign rather than by replacing the reference, since it
		/// has no setter. The padding and placeholder values pass through the checking setters
		/// again.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapRangeSelectorSliderMarker src = source as BootstrapRangeSelectorSliderMarker;
			if(src != null) {
				OnClientCustomizeText = src.OnClientCustomizeText;
				Format.Assign(src.Format);
				PaddingLeftRight = src.PaddingLeftRight;
				PaddingTopBottom = src.PaddingTopBottom;
				PlaceholderHeight = src.PlaceholderHeight;
				Visible = src.Visible;
				PolygonCssClass = src.PolygonCssClass;
				TextCssClass = src.TextCssClass;
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The callback text is wrapped in JSONScriptValue instead of passed as a plain string.
			// Its default comes from the overridable GetDefaultCustomizeTextScript, so the default
			// is also a script value.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("customizeText", () => {
				return new JSONScriptValue(OnClientCustomizeText);
			}, GetDefaultCustomizeTextScript()));
		}
		/// <summary>
		/// Virtual so a derived marker can supply another default. This one wraps the empty
		/// DefaultCustomizeText.
		/// </summary>
		protected virtual JSONScriptValue GetDefaultCustomizeTextScript() {
			return new JSONScriptValue(DefaultCustomizeText);
		}
		/// <summary>
		/// Appends Format to the base state-managed objects, so its view state is tracked, saved
		/// and loaded together with this marker's.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Format });
		}
		/// <summary>
		/// Ignores eventName and always returns "scaleValue". That is the argument name that client
		/// handlers given in OnClientCustomizeText receive.
		/// </summary>
		string IClientCustomModifier.GetClientHandlerArgumentName(string eventName) {
			return "scaleValue";
		}
	}
}
