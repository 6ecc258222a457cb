/*
 * Holds the background options of a Bootstrap range selector and turns them into client-side JSON
 * settings. Each property reads and writes a named entry in the inherited property store, with a
 * default that matches its DefaultValue attribute. Assign copies these values from another
 * instance. CollectCustomProperties groups the image options into a nested object and may add a
 * fixed color entry.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Security.Permissions;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap;
using System.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Web.Routing;
using DevExpress.Utils.Serializing;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapRangeSelectorBackgroundSettings : JsonProperties {
		/// <summary>
		/// Shared by the ImageLocation DefaultValue attribute and the JSON "location" entry. The
		/// accessors pass the same enum member literally, so a change here must be matched there.
		/// </summary>
		internal const BackgroundImageLocation DefaultImageLocation = BackgroundImageLocation.Full;
		/// <summary>
		/// Emitted as the "color" entry only when a visible background has a CSS class; see
		/// CollectCustomProperties.
		/// </summary>
		internal const string InitialBackColor = "#ffffff";
		static JsonPropertyValueGetter md = null;
		public BootstrapRangeSelectorBackgroundSettings(IPropertiesOwner owner)
			: base(owner) {
		}
		[JsonBasicProperty, AutoFormatDisable, NotifyParentProperty(true), DefaultValue(true),
		 Description("Specifies whether a background image is visible.")]
		public bool Visible {
			get { return GetBoolProperty("Visible", true); }
			set { SetBoolProperty("Visible", true, value); }
		}
		[DefaultValue(""), NotifyParentProperty(true), Localizable(false), AutoFormatEnable,
		 Description("Specifies the name of the CSS class applied to the Range Selector background.")]
		public string CssClass {
			get { return GetStringProperty("CssClass", ""); }
			set { SetStringProperty("CssClass", "", value); }
		}
		[DefaultValue(DefaultImageLocation), NotifyParentProperty(true), Localizable(false), AutoFormatDisable,
		 Description("Specifies the location of a background image within a Range Selector control area.")]
		public BackgroundImageLocation ImageLocation {
			get { return (BackgroundImageLocation)GetEnumProperty("ImageLocation", BackgroundImageLocation.Full); }
			set { SetEnumProperty("ImageLocation", BackgroundImageLocation.Full, value); }
		}
		[DefaultValue(""), NotifyParentProperty(true), Bindable(true), Localizable(false), AutoFormatEnable,
#pragma warning disable 0618
		 Description("Specifies the URL to an image to be located on the control's background."),
		 AutoFormatUrlProperty,
		 Editor("System.Web.UI.Design.UrlEditor,System.Design", "System.Drawing.Design.UITypeEditor,System.Drawing"),
#pragma warning restore 0618
		 UrlProperty]
		public string ImageUrl {
			get { return GetStringProperty("ImageUrl", ""); }
			set { SetStringProperty("ImageUrl", "", value); }
		}
		/// <summary>
		/// Runs the base copy first. The four background values are copied only when source is of
		/// this type; for any other PropertiesBase, or null, the cast yields null and only the base
		/// part is copied.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var src = source as BootstrapRangeSelectorBackgroundSettings;
			if(src != null) {
				Visible = src.Visible;
				CssClass = src.CssClass;
				ImageUrl = src.ImageUrl;
				ImageLocation = src.ImageLocation;
			}
		}
		/// <summary>
		/// Nests ImageLocation and ImageUrl under one "image" key, shaped as image: {location,
		/// url}, instead of emitting them as flat properties. Each value is read through a lambda,
		/// so the current value is taken when the entry is evaluated.
		/// </summary>
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(new JsonPropertyInfo("image", new JsonNestedProperties(new List<JsonPropertyInfo>() {
					new JsonPropertyInfo("location", () => ImageLocation, DefaultImageLocation),
					new JsonPropertyInfo("url", () => ResolveDataSourceUrl(ImageUrl), string.Empty)
				}
			)));
			// Example: with Visible true and CssClass "bg", color "#ffffff" is added. With an
			// empty CssClass or Visible false, no color entry is added.
			if(Visible && !string.IsNullOrEmpty(CssClass)) {
				jsonPropertiesInfo.Add(new JsonPropertyInfo("color", () => InitialBackColor, string.Empty));
			}
		}
		/// <summary>
		/// Runs ImageUrl through UrlResolver.ResolveUrl, so the "url" entry carries the resolved
		/// form rather than the raw stored text.
		/// </summary>
		protected string ResolveDataSourceUrl(string url) {
			return UrlResolver.ResolveUrl(url);
		}
	}
}
