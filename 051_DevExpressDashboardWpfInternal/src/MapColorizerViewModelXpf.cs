/*
 * Builds the colours, range stops and attribute name that a WPF map colorizer binds to. It comes
 * in three kinds: choropleth colours from the item's model or the theme gradient, theme delta
 * colours, and theme cluster colours. Each Prepare method stores a colour factory in ColorsToGet
 * rather than a list of colours. Colors calls that factory on every read, so theme resources are
 * looked up through the searcher only when Colors is evaluated. Range stops are copied into a new
 * DoubleCollection on each call.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Map;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.Xpf.Map;
using System.Windows.Media;
using DevExpress.Xpf.Dashboard.Themes;
namespace DevExpress.DashboardWpf.Internal {
	public class MapColorizerViewModelXpf {
		readonly IMapResourceSearcher searcher;
		public virtual Func<IEnumerable<Color>> ColorsToGet { get; set; }
		/// <summary>
		/// Gives two theme colours, minimum then maximum, for use when the choropleth model
		/// supplies no colours.
		/// </summary>
		IEnumerable<Color> GradientColors {
			get {
				yield return (Color)searcher.FindResource(MapItemThemeKeys.MinGradientColor);
				yield return (Color)searcher.FindResource(MapItemThemeKeys.MaxGradientColor);
			}
		}
		IEnumerable<Color> DeltaColors {
			get {
				yield return (Color)searcher.FindResource(MapItemThemeKeys.DeltaLosingColor);
				yield return (Color)searcher.FindResource(MapItemThemeKeys.DeltaEqualColor);
				yield return (Color)searcher.FindResource(MapItemThemeKeys.DeltaWinningColor);
			}
		}
		IEnumerable<Color> ClusterColors {
			get {
				yield return (Color)searcher.FindResource(MapItemThemeKeys.Range1Color);
				yield return (Color)searcher.FindResource(MapItemThemeKeys.Range2Color);
				yield return (Color)searcher.FindResource(MapItemThemeKeys.Range3Color);
				yield return (Color)searcher.FindResource(MapItemThemeKeys.Range4Color);
			}
		}
		/// <summary>
		/// Links Colors to ColorsToGet, so a change notification for ColorsToGet also refreshes
		/// Colors.
		/// </summary>
		[DependsOnProperties("ColorsToGet")]
		public virtual ColorCollection Colors { get {
				// Each read returns a new collection, and it is empty until a colour factory has
				// been set.
				ColorCollection newColors = new ColorCollection();
				if(ColorsToGet != null) {
					foreach(Color c in ColorsToGet())
						newColors.Add(c);
				}
				return newColors;
			} }
		public virtual DoubleCollection RangeStops { get; set; }
		public virtual string AttributeName { get; set; }
		/// <summary>
		/// Four stops make three ranges, -0.5 to 0.5, 0.5 to 1.5 and 1.5 to 2.5, which match the
		/// losing, equal and winning colours that the delta indicator values fall into.
		/// </summary>
		List<double> DeltaRangeStops = new List<double>() { -0.5, 0.5, 1.5, 2.5 };
		public MapColorizerViewModelXpf(IMapResourceSearcher searcher) {
			this.searcher = searcher;
		}
		public void PrepareColorizer(MapColorizerViewModel colorizerViewModel, List<double> rangeStops, string attributeName) {
			PrepareMapColorizer(() => PrepareChoroplethColorizerColors(colorizerViewModel, rangeStops), rangeStops, attributeName);
		}
		public void PrepareDeltaColorizer(string attributeName) {
			PrepareMapColorizer(() => DeltaColors, DeltaRangeStops, attributeName);
		}
		public void PrepareClusterColorizer(List<double> rangeStops, string attributeName) {
			PrepareMapColorizer(() => ClusterColors, rangeStops, attributeName);
		}
		void PrepareMapColorizer(Func<IEnumerable<Color>> colors, List<double> rangeStops, string attributeName) {
			DoubleCollection stops = new DoubleCollection();
			// The stops are copied right away, while the colours stay deferred inside the factory.
			foreach(double d in rangeStops)
				stops.Add(d);
			ColorsToGet = colors;
			RangeStops = stops;
			AttributeName = attributeName;
		}
		IEnumerable<Color> PrepareChoroplethColorizerColors(MapColorizerViewModel colorizerViewModel, List<double> rangeStops) {
			// Model colours are built from RGB only, so any alpha is dropped and every colour is
			// opaque.
			List<Color> colors = colorizerViewModel.Colors != null
				? colorizerViewModel.Colors.Select(model => Color.FromRgb(model.R, model.G, model.B)).ToList()
				: GradientColors.ToList();
			if(rangeStops != null) {
				int newCount = rangeStops.Count;
				// Colours beyond the number of range stops are trimmed. For example, five colours
				// with stops 0, 10 and 20 keep only the first three. When there are fewer colours
				// than stops, they are left unchanged.
				if(colors.Count > newCount)
					colors.RemoveRange(newCount, colors.Count - newCount);
			}
			return colors;
		}
	}
}
