/*
 * Defines a chart axis break as a JSON-serialized collection item whose start and end values may
 * be of any type. Markup text arrives through StartValueString and EndValueString, onto which the
 * break builder maps the attributes. Assign copies both values from one break to another.
 */
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	[ControlBuilder(typeof(BootstrapChartScaleBreakBuilder))]
	public class BootstrapChartAxisBreak : DevExpress.Web.Bootstrap.Internal.JsonCollectionItem {
		public BootstrapChartAxisBreak() : base() { }
		public BootstrapChartAxisBreak(object startValue, object endValue)
			: this() {
			StartValue = startValue;
			EndValue = endValue;
		}
		/// <summary>
		/// Kept in the item's property state with null as its default. StringToObjectTypeConverter
		/// handles conversion from designer text.
		/// </summary>
		[TypeConverter(typeof(StringToObjectTypeConverter))]
		[JsonBasicProperty]
		[AutoFormatDisable, Description(""), Category("Settings"), NotifyParentProperty(true), DefaultValue(null)]
		public object StartValue {
			get { return GetObjectProperty("StartValue", null); }
			set { SetObjectProperty("StartValue", null, value); }
		}
		[
		TypeConverter(typeof(StringToObjectTypeConverter)),
		JsonBasicProperty,
		AutoFormatDisable, Category("Settings"), Description(""), NotifyParentProperty(true), DefaultValue(null)
		]
		public object EndValue {
			get { return GetObjectProperty("EndValue", null); }
			set { SetObjectProperty("EndValue", null, value); }
		}
		/// <summary>
		/// The getter always returns an empty string, so only the setter has an effect: it forwards
		/// the markup text into StartValue.
		/// </summary>
		[DefaultValue(""), LocalizableAttribute(false), Browsable(false), AutoFormatDisable, NotifyParentProperty(true)]
		public string StartValueString {
			get { return ""; }
			set { StartValue = value; }
		}
		[DefaultValue(""), LocalizableAttribute(false), Browsable(false), AutoFormatDisable, NotifyParentProperty(true)]
		public string EndValueString {
			get { return ""; }
			set { EndValue = value; }
		}
		/// <summary>
		/// Copies both values only when the source is also an axis break; any other source gets
		/// just the base copy.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapChartAxisBreak collectionItem = source as BootstrapChartAxisBreak;
			if(collectionItem != null) {
				StartValue = collectionItem.StartValue;
				EndValue = collectionItem.EndValue;
			}
		}
	}
}
