/*
 * Abstract base for range series. It holds the names of the two data source fields that supply
 * each point's pair of range values. Each name is read and written through GetStringProperty and
 * SetStringProperty under a key equal to the property name, with "val1" or "val2" as the default.
 * Assign copies both names after the base series state has been copied.
 */
using DevExpress.Web.Bootstrap;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public abstract class BootstrapChartRangeSeriesBase : BootstrapChartSeriesBase {
		/// <summary>
		/// These defaults are returned while no name is set. The DefaultValue attributes below use
		/// the same constants, so a designer treats these values as unchanged.
		/// </summary>
		internal const string DefaultRangeValue1Field = "val1";
		internal const string DefaultRangeValue2Field = "val2";
		public BootstrapChartRangeSeriesBase()
			: base() {
		}
		public BootstrapChartRangeSeriesBase(System.Web.UI.IDataSourceViewSchemaAccessor owner)
			: base(owner) {
		}
		[Category("Data"),
TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)), AutoFormatDisable,
DefaultValueAttribute(DefaultRangeValue1Field),
NotifyParentProperty(true),
LocalizableAttribute(false),
JsonBasicProperty,
Description("Coupled with the BootstrapChartRangeSeriesBase.RangeValue2Field option, specifies which data source field provides values for a range-like series.")]
		public string RangeValue1Field {
			// The getter and the setter pass the same key and the same default, so they stay
			// paired.
			get { return GetStringProperty("RangeValue1Field", DefaultRangeValue1Field); }
			set { SetStringProperty("RangeValue1Field", DefaultRangeValue1Field, value); }
		}
		[Category("Data"),
TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)), AutoFormatDisable,
DefaultValueAttribute(DefaultRangeValue2Field),
NotifyParentProperty(true),
LocalizableAttribute(false),
JsonBasicProperty,
Description("Coupled with the BootstrapChartRangeSeriesBase.RangeValue1Field option, specifies which data source field provides values for a range-like series.")]
		public string RangeValue2Field {
			get { return GetStringProperty("RangeValue2Field", DefaultRangeValue2Field); }
			set { SetStringProperty("RangeValue2Field", DefaultRangeValue2Field, value); }
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapChartRangeSeriesBase copySource = source as BootstrapChartRangeSeriesBase;
			// If the source is not a range series, both field names keep their current values
			// while the base state is still copied.
			if(copySource != null) {
				this.RangeValue1Field = copySource.RangeValue1Field;
				this.RangeValue2Field = copySource.RangeValue2Field;
			}
		}
	}
}
