/*
 * Holds the size thresholds and the label option for chart layout adaptation as JSON-backed
 * properties. Each value is stored under its own name key with a default. Assign copies all three
 * from another instance of the same type after the base copy.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using DevExpress.Data;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapChartAdaptivitySettings : JsonProperties {
		/// <summary>
		/// Used by both the DefaultValue attribute and the property accessors, so the designer
		/// default and the runtime default stay the same.
		/// </summary>
		const double DefaultHeight = 80.0;
		const double DefaultWidth = 80.0;

		#region Properties
		[
		AutoFormatDisable, JsonBasicProperty,
		DefaultValue(DefaultHeight),
		NotifyParentProperty(true),
		Description("Specifies the widget's height small enough for the layout to begin adapting.")
		]
		public double Height {
			get { return GetObjectProperty<double>("Height", DefaultHeight); }
			set { SetObjectProperty("Height", DefaultHeight, value); }
		}
		[
		AutoFormatDisable, JsonBasicProperty,
		DefaultValue(DefaultWidth),
		NotifyParentProperty(true),
		Description("Specifies the widget's width small enough for the layout to begin adapting.")
		]
		public double Width {
			get { return GetObjectProperty<double>("Width", DefaultWidth); }
			set { SetObjectProperty("Width", DefaultWidth, value); }
		}
		[
		AutoFormatDisable, JsonBasicProperty,
		DefaultValue(true),
		NotifyParentProperty(true),
		Description("Specifies whether or not to preserve point labels when the layout is adapting.")]
		public bool KeepLabels {
			get { return GetBoolProperty("KeepLabels", true); }
			set { SetBoolProperty("KeepLabels", true, value); }
		}
		#endregion

		/// <summary>
		/// The base copy runs first; a source of any other PropertiesBase type gets only that base
		/// copy.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapChartAdaptivitySettings src = source as BootstrapChartAdaptivitySettings;
			if (src != null) {
				this.Width = src.Width;
				this.Height = src.Height;
				this.KeepLabels = src.KeepLabels;
			}
		}
	}
}
