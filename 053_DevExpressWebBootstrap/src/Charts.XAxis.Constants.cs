/*
 * Defines the shared appearance of a chart constant line: color, width, paddings, dash style and a
 * label settings object of type T. Plain values live in the item's property state with fixed
 * defaults. Every one except Color is marked for JSON output, and Color is added separately under
 * the name "color" in CollectCustomProperties. The label is created on first access and joined to
 * the item's state-managed objects. Assign copies every setting from another style with the same
 * T.
 */
using System.Collections.Generic;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// The new() constraint on T is what lets Label build its settings object without a factory.
	/// </summary>
	public abstract class ConstantLineStyle<T> : DevExpress.Web.Bootstrap.Internal.JsonCollectionItem where T : BootstrapChartConstantLineLabelCommonSettings, new() {
		private T labelSettings;
		private const int WidthDefaultValue = 1;
		private const int PaddingLeftRightDefaultValue = 10;
		private const int PaddingTopBottomDefaultValue = 10;
		private const DashStyle DashStyleDefaultValue = DashStyle.Solid;
		[DefaultValue(typeof(System.Drawing.Color), ""), LocalizableAttribute(false), AutoFormatDisable, Description(""), Category("Apearance"), NotifyParentProperty(true), TypeConverter(typeof(System.Web.UI.WebControls.WebColorConverter))]
		public Color Color {
			get { return GetObjectProperty("Color", Color.Empty); }
			set { SetObjectProperty("Color", Color.Empty, value); }
		}
		[JsonBasicProperty]
		[DefaultValue(WidthDefaultValue), AutoFormatDisable, Description(""), Category("Appearance"), NotifyParentProperty(true)]
		public int Width {
			get { return GetIntProperty("Width", WidthDefaultValue); }
			set { SetIntProperty("Width", WidthDefaultValue, value); }
		}
		[JsonBasicProperty]
		[DefaultValue(PaddingLeftRightDefaultValue), AutoFormatDisable, Description(""), Category("Appearance"), NotifyParentProperty(true)]
		public int PaddingLeftRight {
			get { return GetIntProperty("PaddingLeftRight", PaddingLeftRightDefaultValue); }
			set { SetIntProperty("PaddingLeftRight", PaddingLeftRightDefaultValue, value); }
		}
		[JsonBasicProperty]
		[DefaultValue(PaddingTopBottomDefaultValue), AutoFormatDisable, Description(""), Category("Appearance"), NotifyParentProperty(true)]
		public int PaddingTopBottom {
			get { return GetIntProperty("PaddingTopBottom", PaddingTopBottomDefaultValue); }
			set { SetIntProperty("PaddingTopBottom", PaddingTopBottomDefaultValue, value); }
		}
		[JsonBasicProperty]
		[DefaultValue(DashStyleDefaultValue), AutoFormatDisable, Description(""), Category("Settings"), NotifyParentProperty(true)]
		public DashStyle DashStyle {
			get { return GetEnumProperty("DashStyle", DashStyleDefaultValue); }
			set {
				SetEnumProperty("DashStyle", DashStyleDefaultValue, value);
			}
		}
		[
		JsonBasicProperty,
NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, Description("")
		]
		public T Label {
			// Created lazily on first read. The property has no setter, so callers configure the
			// returned instance in place.
			get {
				if(labelSettings == null)
					labelSettings = new T();
				return labelSettings; }
		}
		/// <summary>
		/// Color carries no JsonBasicProperty, so it is added to the JSON properties here instead.
		/// </summary>
		public override void CollectCustomProperties(System.Collections.Generic.List<DevExpress.Web.Bootstrap.Internal.JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(BootstrapWebClientUIWidget.CreateJsonPropertyInfoForColor("color", Color, ""));
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// The cast needs the same T, so a style built on a different label type is skipped
			// after the base copy.
			ConstantLineStyle<T> siteSettings = source as ConstantLineStyle<T>;
			if(siteSettings != null) {
				Color = siteSettings.Color;
				Width = siteSettings.Width;
				Label.Assign(siteSettings.labelSettings);
				DashStyle = siteSettings.DashStyle;
				PaddingLeftRight = siteSettings.PaddingLeftRight;
				PaddingTopBottom = siteSettings.PaddingTopBottom;
			}
		}
		/// <summary>
		/// Adds the label to the base list so its state is saved and restored together with this
		/// item's own state.
		/// </summary>
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Label);
		}
	}
	/// <summary>
	/// Builds the style on the common label settings, which have no Text.
	/// </summary>
	public class ConstantLineCommonStyle : ConstantLineStyle<BootstrapChartConstantLineLabelCommonSettings> { }
}
