/*
 * Describes one area series of a polar chart: a closed-or-open flag, point and value error bar
 * settings objects created on first use, copying from another area series, a fixed type entry
 * added to the JSON property list, and merged state tracking. Assign, CollectCustomProperties and
 * GetStateManagedObjects each call the base version first and then add this series' own members,
 * so base members always come ahead of them. The two settings objects are created only inside the
 * Point and ValueErrorBar getters, and Assign and GetStateManagedObjects both reach them through
 * those getters.
 */
using System.ComponentModel;
using System.Collections.Generic;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;
using System.Web.UI;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartAreaSeries : BootstrapPolarChartSeriesBase, IBootstrapChartPointSeries, IBootstrapChartUncertaintySeries {
		public BootstrapPolarChartAreaSeries() : base() { }
		public BootstrapPolarChartAreaSeries(IDataSourceViewSchemaAccessor owner) : base(owner) { }
		[
		AutoFormatDisable, DefaultValue(true), Category("Appearance"), NotifyParentProperty(true), 
		DescriptionAttribute("Specifies whether to close the chart by joining the end point with the first point."),
		JsonBasicProperty
		]
		public bool Closed {
			// Falls back to true when nothing is stored, matching DefaultValue(true); the literal
			// true appears in the attribute, the getter and the setter, and all three have to
			// change together.
			get { return GetBoolProperty("Closed", true); }
			set { SetBoolProperty("Closed", true, value); }
		}
		[AutoFormatEnable, DescriptionAttribute("An object defining configuration options for points in line and area series."), JsonBasicProperty, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true)]
		public BootstrapChartPointSettings Point {
			get {
				// Built on first read with this series passed to its constructor; every later read
				// returns the same instance, so callers can keep the reference and edit it in
				// place.
				if(pointSettings == null) {
					pointSettings = new BootstrapChartPointSettings(this);
				}
				return pointSettings;
			}
		}
		[AutoFormatEnable, Category("Settings"), DescriptionAttribute("Configures error bars for numeric axes."), JsonBasicProperty, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true)]
		public BootstrapChartValueErrorBarSettings ValueErrorBar {
			get {
				if(valueErrorBarSettings == null) {
					valueErrorBarSettings = new BootstrapChartValueErrorBarSettings(this);
				}
				return valueErrorBarSettings;
			}
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// With a source of any other series type the cast gives null, and only the members
			// handled by the base Assign are copied.
			BootstrapPolarChartAreaSeries other = source as BootstrapPolarChartAreaSeries;
			if(other != null) {
				Closed = other.Closed;
				// Copies into this series' own settings object, created by the getter if needed;
				// Point has no setter, so the source's instance is never taken over.
				Point.Assign(other.Point);
				ValueErrorBar.Assign(other.ValueErrorBar);
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The value getter is a lambda that returns PolarChartSeriesType.Area whatever the
			// other property values are, so the emitted type always follows the class.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => PolarChartSeriesType.Area)));
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Reading Point and ValueErrorBar here creates them if they were never touched, so
			// both always sit in the merged array after the base objects.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Point, ValueErrorBar });
		}
		private BootstrapChartPointSettings pointSettings;
		private BootstrapChartValueErrorBarSettings valueErrorBarSettings;
	}
}
