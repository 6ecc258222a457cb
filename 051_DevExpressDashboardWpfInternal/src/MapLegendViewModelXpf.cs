/*
 * Describes the map item's legends as view models: the base class holds one visibility flag for
 * each legend part, the colour and size alignments, the size legend mode and two formatters, and
 * each subclass pairs its legend type with the one flag that becomes its own Visibility. Each
 * legend instance keeps its own copy of every flag, so setting a flag on one legend does not
 * change another.
 */
using System.Windows;
using DevExpress.DashboardCommon;
using DevExpress.Xpf.Map;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// One legend of the map item. Every legend is told which legend parts the current map shows
	/// and where; each one shows itself by its own part's visibility.
	/// </summary>
	public abstract class MapLegendViewModelXpf : IMapLegendTypeProvider {
		public abstract MapLegendType LegendType { get; }
		/// <summary>
		/// Read-only and abstract; each subclass returns exactly one of the flags below, so a
		/// legend shows or hides by that flag alone.
		/// </summary>
		public abstract Visibility Visibility { get; }
		/// <summary>
		/// All eight flags start Collapsed, so a legend stays hidden until its own flag is set to
		/// Visible.
		/// </summary>
		public virtual Visibility ColorScaleLegendVisibility { get; set; } = Visibility.Collapsed;
		public virtual Visibility ColorListLegendVisibility { get; set; } = Visibility.Collapsed;
		public virtual Visibility BubbleColorScaleLegendVisibility { get; set; } = Visibility.Collapsed;
		public virtual Visibility BubbleColorListLegendVisibility { get; set; } = Visibility.Collapsed;
		public virtual Visibility BubbleSizeVisibility { get; set; } = Visibility.Collapsed;
		public virtual Visibility PieColorScaleLegendVisibility { get; set; } = Visibility.Collapsed;
		public virtual Visibility PieColorListLegendVisibility { get; set; } = Visibility.Collapsed;
		public virtual Visibility PieSizeVisibility { get; set; } = Visibility.Collapsed;
		/// <summary>
		/// Alignments and the size mode are kept even while the legend is collapsed.
		/// </summary>
		public virtual LegendAlignment ColorLegendAlignment { get; set; }
		public virtual LegendAlignment SizeLegendAlignment { get; set; }
		public virtual SizeLegendType SizeLegendMode { get; set; }
		/// <summary>
		/// Both formatters are created once per legend and cannot be replaced, only configured.
		/// </summary>
		public MapFormatter ColorLegendFormatter { get; } = new MapFormatter();
		public MapFormatter SizeLegendFormatter { get; } = new MapFormatter();
	}
	public class DashboardColorListLegend : MapLegendViewModelXpf {
		public override MapLegendType LegendType { get { return MapLegendType.DashboardColorList; } }
		/// <summary>
		/// The list legend reads the colour list flag and the scale legend the colour scale flag,
		/// so the two switch on and off independently.
		/// </summary>
		public override Visibility Visibility { get { return ColorListLegendVisibility; } }
	}
	public class DashboardColorScaleLegend : MapLegendViewModelXpf {
		public override MapLegendType LegendType { get { return MapLegendType.DashboardColorScale; } }
		public override Visibility Visibility { get { return ColorScaleLegendVisibility; } }
	}
	public class BubbleColorListLegend : MapLegendViewModelXpf {
		public override MapLegendType LegendType { get { return MapLegendType.BubbleColorList; } }
		public override Visibility Visibility { get { return BubbleColorListLegendVisibility; } }
	}
	public class BubbleColorScaleLegend : MapLegendViewModelXpf {
		public override MapLegendType LegendType { get { return MapLegendType.BubbleColorScale; } }
		public override Visibility Visibility { get { return BubbleColorScaleLegendVisibility; } }
	}
	public class BubbleSizeLegend : MapLegendViewModelXpf {
		public override MapLegendType LegendType { get { return MapLegendType.BubbleSize; } }
		public override Visibility Visibility { get { return BubbleSizeVisibility; } }
	}
	public class PieColorListLegend : MapLegendViewModelXpf {
		public override MapLegendType LegendType { get { return MapLegendType.PieColorList; } }
		public override Visibility Visibility { get { return PieColorListLegendVisibility; } }
	}
	/// <summary>
	/// Follows the same pattern as its siblings, reading PieColorScaleLegendVisibility.
	/// </summary>
	public class PieColorScale : MapLegendViewModelXpf {
		public override MapLegendType LegendType { get { return MapLegendType.PieColorScale; } }
		public override Visibility Visibility { get { return PieColorScaleLegendVisibility; } }
	}
	/// <summary>
	/// Like every subclass, it sets only the type and the flag; all other settings come from the
	/// base class.
	/// </summary>
	public class PieSizeLegend : MapLegendViewModelXpf {
		public override MapLegendType LegendType { get { return MapLegendType.PieSize; } }
		public override Visibility Visibility { get { return PieSizeVisibility; } }
	}
}
