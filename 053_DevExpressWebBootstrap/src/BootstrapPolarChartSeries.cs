/*
 * Describes a polar chart series with keyed, defaulted properties: whether the line closes, series
 * type, stack name and minimal bar size. It also has lazily created point and value-error-bar
 * settings objects that are owned by the series. Assign copies the base part first, then these
 * values, and delegates to each nested object's Assign. The same nested objects are added to the
 * base's state-managed objects.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartSeries : BootstrapPolarChartSeriesBase, IBootstrapChartPointSeries, IBootstrapChartUncertaintySeries {
		/// <summary>
		/// Hides the base's same-named constants with new, so attributes and accessors here use
		/// Scatter, "default" and 0.
		/// </summary>
		internal new const PolarChartSeriesType DefaultType = PolarChartSeriesType.Scatter;
		internal new const string DefaultStack = "default";
		internal new const int DefaultMinBarSize = 0;
		BootstrapChartPointSettings pointSettings;
		BootstrapChartValueErrorBarSettings valueErrorBarSettings;

		public BootstrapPolarChartSeries() : base() { }
		public BootstrapPolarChartSeries(IDataSourceViewSchemaAccessor owner) : base(owner) { }

		#region design
		[
		AutoFormatDisable,
		NotifyParentProperty(true),
		DefaultValue(true),
		Category("Appearance"),
		Description("Specifies whether to close the chart by joining the end point with the first point."),
		JsonBasicProperty
		]
		public bool Closed {
			// The literal true appears in the attribute, the getter and the setter. All three have
			// to change together to move the default.
			get { return GetBoolProperty("Closed", true); }
			set { SetBoolProperty("Closed", true, value); }
		}
		#endregion
		#region design
		[
		AutoFormatDisable,
		NotifyParentProperty(true),
		DefaultValue(DefaultType),
		Category("Misc"),
		Localizable(false),
		Description("Sets a series type."),
		JsonBasicProperty
		]
		public PolarChartSeriesType Type {
			get { return (PolarChartSeriesType)GetEnumProperty("Type", DefaultType); }
			set { SetEnumProperty("Type", DefaultType, value); }
		}
		#endregion
		#region design
		[
		Category("Layout"),
		DefaultValue(DefaultStack),
		NotifyParentProperty(true),
		Localizable(false),
		AutoFormatDisable,
		Description("Specifies the name of the stack where the values of the StackedBar series must be located."),
		JsonBasicProperty
		]
		public string Stack {
			get { return GetStringProperty("Stack", DefaultStack); }
			set { SetStringProperty("Stack", DefaultStack, value); }
		}
		#endregion
		#region design
		[
		NotifyParentProperty(true),
		DefaultValue(DefaultMinBarSize),
		Category("Settings"),
		AutoFormatDisable,
		Description("Specifies the minimal length of a displayed bar in pixels."),
		JsonBasicProperty
		]
		public int MinBarSize {
			get { return GetIntProperty("MinBarSize", DefaultMinBarSize); }
			set {
				// The check runs before storing, so a throwing check leaves the old length in
				// place; 0 passes.
				CommonUtils.CheckNegativeValue(value, "MinBarSize");
				SetIntProperty("MinBarSize", DefaultMinBarSize, value);
			}
		}
		#endregion
		#region design
		[
		AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("An object defining configuration options for points in line and area series."),
		JsonBasicProperty
		]
		public BootstrapChartPointSettings Point {
			get {
				// Created on first read with this series as owner, then reused. Assign and
				// GetStateManagedObjects read it, so calling either one creates it.
				if(pointSettings == null)
					pointSettings = new BootstrapChartPointSettings(this);
				return pointSettings;
			}
		}
		#endregion
		#region design
		[
		AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("Configures error bars for numeric axes."),
		JsonBasicProperty
		]
		public BootstrapChartValueErrorBarSettings ValueErrorBar {
			get {
				if(valueErrorBarSettings == null)
					valueErrorBarSettings = new BootstrapChartValueErrorBarSettings(this);
				return valueErrorBarSettings;
			}
		}
		#endregion
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// The cast fails for other item types, so those sources contribute only what
			// base.Assign copied. MinBarSize is re-checked through its setter.
			BootstrapPolarChartSeries sourceSeries = source as BootstrapPolarChartSeries;
			if(sourceSeries != null) {
				Closed = sourceSeries.Closed;
				Type = sourceSeries.Type;
				MinBarSize = sourceSeries.MinBarSize;
				Stack = sourceSeries.Stack;
				// The target's own nested instances copy from the source's instances; no settings
				// objects are shared between the two series.
				Point.Assign(sourceSeries.Point);
				ValueErrorBar.Assign(sourceSeries.ValueErrorBar);
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Both nested settings objects are merged after the base's state objects. Reading them
			// here creates them if needed.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Point, ValueErrorBar);
		}
	}
}
