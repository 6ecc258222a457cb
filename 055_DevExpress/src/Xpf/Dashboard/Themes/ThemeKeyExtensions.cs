/*
 * Declares one theme key extension for each kind of dashboard element, each tying
 * ThemeKeyExtensionBase to its own key type and adding no members. The template selectors use them
 * as TKey and create them with Activator.CreateInstance. That works because each class has the
 * default parameterless constructor. The selector then fills in the key and theme name.
 */
using DevExpress.Xpf.Utils.Themes;
using System.Windows;
using System.Windows.Resources;
using System.Windows.Markup;

namespace DevExpress.Xpf.Dashboard.Themes {
	public class BoundImageItemThemeKeyExtension : ThemeKeyExtensionBase<BoundImageItemThemeKeys> { }
	public class ImageItemThemeKeyExtension : ThemeKeyExtensionBase<ImageItemThemeKeys> { }
	public class ComboBoxItemThemeKeyExtension : ThemeKeyExtensionBase<ComboBoxItemThemeKeys> { }
	/// <summary>
	/// Key type used by the gauge view type template selector.
	/// </summary>
	public class GaugeItemThemeKeyExtension : ThemeKeyExtensionBase<GaugeItemThemeKeys> { }
	public class ListBoxItemThemeKeyExtension : ThemeKeyExtensionBase<ListBoxItemThemeKeys> { }
	public class DeltaValuePresenterThemeKeyExtension : ThemeKeyExtensionBase<DeltaValuePresenterThemeKeys> { }
	public class CardItemThemeKeyExtension : ThemeKeyExtensionBase<CardItemThemeKeys> { }
	public class ChartItemThemeKeyExtension : ThemeKeyExtensionBase<ChartItemThemeKeys> { }
	/// <summary>
	/// Key type used by the grid column template selector.
	/// </summary>
	public class GridItemThemeKeyExtension : ThemeKeyExtensionBase<GridItemThemeKeys> { }
	/// <summary>
	/// Shared by the map layer and map legend template selectors.
	/// </summary>
	public class MapItemThemeKeyExtension : ThemeKeyExtensionBase<MapItemThemeKeys> { }
	public class TreemapItemThemeKeyExtension : ThemeKeyExtensionBase<TreemapItemThemeKeys> { }
	public class TextBoxItemThemeKeyExtension : ThemeKeyExtensionBase<TextBoxItemThemeKeys> { }
	public class PivotItemThemeKeyExtension : ThemeKeyExtensionBase<PivotItemThemeKeys> { }
	public class TreeViewItemThemeKeyExtension : ThemeKeyExtensionBase<TreeViewItemThemeKeys> { }
	public class RangeItemThemeKeyExtension : ThemeKeyExtensionBase<RangeItemThemeKeys> { }
	public class PieItemThemeKeyExtension : ThemeKeyExtensionBase<PieItemThemeKeys> { }
	public class DashboardLayoutItemThemeKeyExtension : ThemeKeyExtensionBase<DashboardLayoutItemThemeKeys> { }
	public class DashboardControlThemeKeyExtension : ThemeKeyExtensionBase<DashboardControlThemeKeys> { }
}
