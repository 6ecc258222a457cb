/*
 * Describes one line series of a polar chart: a flag for joining the last point back to the first,
 * point and value error bar settings objects created on first use, copying from another line
 * series, a fixed type entry for the JSON property list, and merged state tracking. Each override
 * runs its base version first and then handles this series' own members. Both settings objects are
 * created only by their property getters, which Assign and GetStateManagedObjects go through.
 */
using System.ComponentModel;
using System.Collections.Generic;
using DevExpress.Web.Internal;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartLineSeries : BootstrapPolarChartSeriesBase {
		private BootstrapChartPointSettings pointSettings;
		private BootstrapChartValueErrorBarSettings valueErrorBarSettings;
		public BootstrapPolarChartLineSeries() : base() { }
		public BootstrapPolarChartLineSeries(IDataSourceViewSchemaAccessor owner) : base(owner) { }
		[
		AutoFormatDisable, DefaultValue(true), Category("Appearance"), NotifyParentProperty(true), 
		DescriptionAttribute("Specifies whether to close the chart by joining the end point with the first point."),
		JsonBasicProperty
		]
		public bool Closed {
			// Returns true when nothing has been stored; the same literal is the setter's default
			// and the DefaultValue attribute, so all three change together.
			get { return GetBoolProperty("Closed", true); }
			set { SetBoolProperty("Closed", true, value); }
		}
		[AutoFormatEnable, DescriptionAttribute("An object defining configuration options for points in line and area series."), JsonBasicProperty, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true)]
		public BootstrapChartPointSettings Point {
			get {
				// Created on the first read with this series passed in, then reused on every later
				// read; there is no setter, so the instance never changes once made.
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
			// A source of another series type casts to null, leaving only what the base Assign
			// copied.
			BootstrapPolarChartLineSeries other = source as BootstrapPolarChartLineSeries;
			if(other != null) {
				// Closed is copied through its setter, while Point and ValueErrorBar are copied
				// into this series' existing objects by their own Assign methods.
				Closed = other.Closed;
				Point.Assign(other.Point);
				ValueErrorBar.Assign(other.ValueErrorBar);
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The lambda always returns PolarChartSeriesType.Line, so the emitted type entry
			// depends on nothing but the class.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => PolarChartSeriesType.Line)));
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Reading both properties here creates any settings object not yet built, so Point and
			// then ValueErrorBar always follow the base objects in the merged array.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Point, ValueErrorBar });
		}
	}
}
