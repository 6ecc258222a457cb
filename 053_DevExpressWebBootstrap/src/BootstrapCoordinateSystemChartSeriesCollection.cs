/*
 * Wraps the chart series collection so callers work with BootstrapCoordinateSystemChartSeries.
 * Typed indexers and typed Add, AddRange, Insert, Remove and IndexOf forward to the base. The
 * base-typed overloads are redeclared with new and hidden from designers and code completion.
 * Three helpers scan the series and return per-series CSS class lists for legend markers, points
 * and value error bars. Each list is either empty or has one entry per series, in collection
 * order.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.ComponentModel;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapCoordinateSystemChartSeriesCollection : BootstrapChartSeriesCollectionBase {
		public BootstrapCoordinateSystemChartSeriesCollection() {
		}
		public BootstrapCoordinateSystemChartSeriesCollection(IWebControlObject webControlObject)
			: base(webControlObject) {
		}
		[Browsable(false)]
		protected internal BootstrapCoordinateSystemChart Chart {
			// Uses as, so this is null when there is no owner or when the owner is not a
			// BootstrapCoordinateSystemChart.
			get { return Owner as BootstrapCoordinateSystemChart; }
		}
		public new BootstrapCoordinateSystemChartSeries this[int index] {
			// Returns null when the element at this index is a series of some other type, because
			// the cast uses as.
			get { return base[index] as BootstrapCoordinateSystemChartSeries; }
			set { base[index] = value; }
		}
		public new BootstrapCoordinateSystemChartSeries this[string seriesName] {
			get { return base[seriesName] as BootstrapCoordinateSystemChartSeries; }
		}
		public void Add(BootstrapCoordinateSystemChartSeries series) {
			base.Add(series);
		}
		public void AddRange(params BootstrapCoordinateSystemChartSeries[] series) {
			base.AddRange(series);
		}
		public void Insert(int index, BootstrapCoordinateSystemChartSeries series) {
			base.Insert(index, series);
		}
		public bool Remove(BootstrapCoordinateSystemChartSeries series) {
			return base.Remove(series);
		}
		public int IndexOf(BootstrapCoordinateSystemChartSeries series) {
			return base.IndexOf(series);
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new void Add(BootstrapChartCommonSeriesBase series) {
			base.Add(series);
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new void AddRange(params BootstrapChartCommonSeriesBase[] series) {
			base.AddRange(series);
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new void Insert(int index, BootstrapChartCommonSeriesBase series) {
			base.Insert(index, series);
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool Remove(BootstrapChartCommonSeriesBase series) {
			return base.Remove(series);
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new int IndexOf(BootstrapChartCommonSeriesBase series) {
			return base.IndexOf(series);
		}
		protected internal List<string> GetCustomizedLegendMarkersCssClasses() {
			// Returns the raw LegendMarkerCssClass values, nulls included, only when at least one
			// series has a non-empty one. For example, classes "" and "m1" give ["", "m1"], while
			// all-empty classes give an empty list. The direct cast throws InvalidCastException if
			// any element is not a BootstrapCoordinateSystemChartSeries.
			if(this.Any(s => !string.IsNullOrEmpty(((BootstrapCoordinateSystemChartSeries)s).LegendMarkerCssClass)))
				return this.Select(s => ((BootstrapCoordinateSystemChartSeries)s).LegendMarkerCssClass).ToList();
			return new List<string>();
		}
		protected internal List<string> GetCustomizedPointsCssClasses() {
			List<string> result = new List<string>();
			// Only series that implement IBootstrapChartPointSeries can trigger the list. Once it
			// is triggered, every series gets a slot, with "" for series without points, so list
			// positions match series positions. For example, a point series with "p", a non-point
			// series and a point series with "" yield ["p", "", ""].
			if(this.Any(s => s is IBootstrapChartPointSeries && !string.IsNullOrEmpty(((IBootstrapChartPointSeries)s).Point.CssClass))) {
				foreach(BootstrapCoordinateSystemChartSeries s in this.List) {
					IBootstrapChartPointSeries pointSeries = s as IBootstrapChartPointSeries;
					result.Add(pointSeries == null ? "" : pointSeries.Point.CssClass);
				}				
			}
			return result;
		}
		protected internal List<string> GetCustomizedValueErrorBarsCssClasses() {
			List<string> result = new List<string>();
			// Follows the same pattern as the points list, but checks
			// IBootstrapChartUncertaintySeries and its ValueErrorBar.CssClass.
			if(this.Any(s => s is IBootstrapChartUncertaintySeries && !string.IsNullOrEmpty(((IBootstrapChartUncertaintySeries)s).ValueErrorBar.CssClass))) {
				foreach(BootstrapCoordinateSystemChartSeries s in this.List) {
					IBootstrapChartUncertaintySeries pointSeries = s as IBootstrapChartUncertaintySeries;
					result.Add(pointSeries == null ? "" : pointSeries.ValueErrorBar.CssClass);
				}
			}
			return result;
		}
		protected override Type GetKnownType() {
			// Reports BootstrapCoordinateSystemChartSeries to the base as this collection's known
			// element type.
			return typeof(BootstrapCoordinateSystemChartSeries);
		}
	}
}
