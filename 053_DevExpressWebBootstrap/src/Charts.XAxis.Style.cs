/*
 * Describes how an axis break is drawn: color, line type and width. These are stored in the item's
 * property state with the defaults Color.Empty, Waved and 5. Line type and width are marked for
 * JSON output, and only the line type passes an explicit name, "line", to JsonBasicProperty. Color
 * is added by CollectCustomProperties, and Assign copies all three values from another break
 * style.
 */
using System.Collections.Generic;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapAxisBreakStyle : DevExpress.Web.Bootstrap.Internal.JsonCollectionItem {
		private const int WidthDefaultValue = 5;
		private const BreakLineType LineTypeDefaultValue = BreakLineType.Waved;
		[DefaultValue(typeof(System.Drawing.Color), ""), LocalizableAttribute(false), AutoFormatDisable, Description(""), Category("Apearance"), NotifyParentProperty(true), TypeConverter(typeof(System.Web.UI.WebControls.WebColorConverter))]
		public Color Color {
			get { return GetObjectProperty("Color", Color.Empty); }
			set { SetObjectProperty("Color", Color.Empty, value); }
		}
		[JsonBasicProperty("line")]
		[DefaultValue(LineTypeDefaultValue), AutoFormatDisable, Description(""), Category("Settings"), NotifyParentProperty(true)]
		public BreakLineType LineType {
			get { return GetEnumProperty("LineType", LineTypeDefaultValue); }
			set {
				SetEnumProperty("LineType", LineTypeDefaultValue, value);
			}
		}
		[JsonBasicProperty]
		[DefaultValue(WidthDefaultValue), AutoFormatDisable, Description(""), Category("Appearance"), NotifyParentProperty(true)]
		public int Width {
			get { return GetIntProperty("Width", WidthDefaultValue); }
			set { SetIntProperty("Width", WidthDefaultValue, value); }
		}
		/// <summary>
		/// Color carries no JsonBasicProperty, so it is added here under the name "color".
		/// </summary>
		public override void CollectCustomProperties(System.Collections.Generic.List<DevExpress.Web.Bootstrap.Internal.JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			jsonPropertiesInfo.Add(BootstrapWebClientUIWidget.CreateJsonPropertyInfoForColor("color", Color, ""));
		}
		/// <summary>
		/// Any source that is not a break style gets only the base copy.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapAxisBreakStyle collectionItem = source as BootstrapAxisBreakStyle;
			if (collectionItem != null) {
				Color = collectionItem.Color;
				Width = collectionItem.Width;
				LineType = collectionItem.LineType;
			}
		}
	}
}
