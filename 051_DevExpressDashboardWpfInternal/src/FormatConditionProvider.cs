/*
 * Builds WPF grid formatting objects from a dashboard's conditional formatting model. On
 * construction, style settings are grouped with StyleSettingsModelComparer. Each rule index is
 * then mapped to the positions of every setting equal to one of its own, and GetStyleIndexes
 * returns those positions. GetConditionFormat turns one style into a Format with brushes, font and
 * an embedded icon, and GetBarConditionFormat turns one into a DataBarFormat. Both first resolve a
 * range-based style through the condition model, and both pick colors by the dark or light theme
 * flag read from the resource searcher.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Xpf.Dashboard.Native;
using DevExpress.Xpf.Dashboard.Themes;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Core.ConditionalFormatting;
using DevExpress.Utils;
using System;
using System.Collections.Generic;
using System.Windows.Media;
using System.Windows;

namespace DevExpress.DashboardWpf.Internal {
	public class FormatConditionProvider {
		/// <summary>
		/// Embedded resource name: {0} receives "Dark" or "Light" and {1} the icon type's enum
		/// name.
		/// </summary>
		static string iconPathTemplate = "DevExpress.DashboardCommon.ConditionalFormatting.Images.{0}.{1}.png"; 
		/// <summary>
		/// Maps a rule index to positions in FormatConditionStyleSettings; filled once by
		/// Initialize and read by GetStyleIndexes.
		/// </summary>
		readonly Dictionary<int, List<int>> styles = new Dictionary<int, List<int>>();
		readonly IDashboardControlResourceSearcher resourceSearcher;
		public FormatConditionProvider(IDashboardControlResourceSearcher resourceSearcher, ConditionalFormattingModel cfModel) {
			this.resourceSearcher = resourceSearcher;
			Initialize(cfModel);
		}
		/// <summary>
		/// Works in two passes: first group settings by comparer equality, collecting for each
		/// group both the rule indexes that use it and the setting positions; then give every rule
		/// in a group all of that group's positions. Example: A at position 0 (rule 0), B at 1
		/// (rule 1) and an A-equal at 2 (rule 2) give 0→[0,2], 1→[1], 2→[0,2]. A rule with two
		/// equal settings at positions 0 and 1 ends up with [0,1,0,1], because the group lists rule
		/// 0 twice.
		/// </summary>
		void Initialize(ConditionalFormattingModel cfModel) {
			StyleSettingsModelComparer comparer = new StyleSettingsModelComparer(cfModel);
			Dictionary<StyleSettingsModel, List<int>> keyValue = new Dictionary<StyleSettingsModel, List<int>>(comparer);
			Dictionary<StyleSettingsModel, List<int>> reverseStylesValue = new Dictionary<StyleSettingsModel, List<int>>(comparer);
			for(int i = 0; i < cfModel.FormatConditionStyleSettings.Count; i++) {
				StyleSettingsModel style = cfModel.FormatConditionStyleSettings[i];
				int index = style.RuleIndex;
				if(keyValue.ContainsKey(style)) {
					keyValue[style].Add(index);
					reverseStylesValue[style].Add(i);
				} else {
					keyValue.Add(style, new List<int>() { index });
					reverseStylesValue.Add(style, new List<int>() { i });
				}
			}
			foreach(var item in keyValue) {
				StyleSettingsModel value = item.Key;
				List<int> reverseValue = reverseStylesValue[value];
				foreach(var key in item.Value) {
					if(styles.ContainsKey(key))
						styles[key].AddRange(reverseValue);
					else
						styles.Add(key, new List<int>(reverseValue));
				}
			}
		}
		#region Public
		/// <summary>
		/// Throws KeyNotFoundException for a rule index that owns no style setting, since the
		/// dictionary indexer is used.
		/// </summary>
		public IEnumerable<int> GetStyleIndexes(int ruleIndex) {
			return styles[ruleIndex];
		}
		#endregion
		#region Prepare Values for Color Condition
		public DevExpress.Xpf.Core.ConditionalFormatting.Format GetConditionFormat(ConditionModel conditionModel, StyleSettingsModel style, Color defaultBackColor) {
			Format format = new Format();
			// The theme flag is looked up on each call rather than cached.
			var isDarkTheme = (bool)resourceSearcher.FindResource(DashboardControlThemeKeys.IsDarkTheme);
			var defColor = ColorHelper.ToColor(defaultBackColor);
			// A style tied to a range of a range-based condition is replaced by the settings
			// computed for that range index; without a condition model the style is used as given.
			if(style.RangeIndex != null && conditionModel != null) {
				style = FormatConditionalStyleSettingsProvider.GetStyleSettingsModel(
					style.RangeIndex.Value,
					conditionModel,
					isDarkTheme,
					defColor,
					(type, scheme) => type.ToAppearanceSettingsModel(scheme));
			}
			// Appearance None skips colors and fonts entirely, but an icon may still be added
			// below.
			if(style.AppearanceType != FormatConditionAppearanceType.None) {
				style = FormatConditionalStyleSettingsProvider.PrepareStyle(style, isDarkTheme, defColor,
					(type, scheme) => type.ToAppearanceSettingsModel(scheme));
				if(style.ForeColor != null)
					format.Foreground = new SolidColorBrush(ColorHelper.FromARGB(style.ForeColor.Value));
				if(style.Color != null)
					format.Background = new SolidColorBrush(ColorHelper.FromARGB(style.Color.Value));
				// A zero or negative size leaves the font size unset.
				if(style.FontSize > 0)
					format.FontSize = style.FontSize;
				// The enum value is tested as flags, so a combined style such as Bold|Italic
				// applies each of its parts.
				if(style.FontStyle != null) {
					System.Drawing.FontStyle fontStyle = (System.Drawing.FontStyle)style.FontStyle.Value;
					bool isUnderline = (fontStyle & System.Drawing.FontStyle.Underline) != 0;
					format.FontStyle = (fontStyle & System.Drawing.FontStyle.Italic) != 0 ? FontStyles.Italic : FontStyles.Normal;
					format.FontWeight = (fontStyle & System.Drawing.FontStyle.Bold) != 0 ? FontWeights.Bold : FontWeights.Normal;
					if(isUnderline)
						format.TextDecorations = System.Windows.TextDecorations.Underline;
					// Strikeout replaces the underline-only decoration set above with a collection
					// holding strikethrough plus underline when flagged, so both can show.
					if((fontStyle & System.Drawing.FontStyle.Strikeout) != 0) {
						TextDecorationCollection decorations = new TextDecorationCollection(System.Windows.TextDecorations.Strikethrough);
						if(isUnderline)
							decorations.Add(System.Windows.TextDecorations.Underline);
						format.TextDecorations = decorations;
					}
				}
				if(!string.IsNullOrEmpty(style.FontFamily))
					format.FontFamily = new FontFamily(style.FontFamily);
			}
			if(style.IconType != FormatConditionIconType.None) {
				// string.Format writes the enum's name, so the icon type picks the image inside
				// the theme's folder.
				var path = string.Format(iconPathTemplate, isDarkTheme ? "Dark" : "Light", (style.IconType));
				// Images are read from the assembly that defines FormatConditionIconType.
				format.Icon = ImageHelper.CreateImageFromEmbeddedResource(typeof(FormatConditionIconType).GetAssembly(), path);
			}
			return format;
		}
		#endregion
		#region Prepare Values for Bar Condition
		public DataBarFormat GetBarConditionFormat(ConditionModel conditionModel, StyleSettingsModel style, Color defaultBackColor) {
			DataBarFormat barFormat = new DataBarFormat();
			var isDarkTheme = (bool)resourceSearcher.FindResource(DashboardControlThemeKeys.IsDarkTheme);
			// Same range resolution as GetConditionFormat, but through the bar conversion of the
			// appearance type.
			if(style.RangeIndex != null && conditionModel != null) {
				style = FormatConditionalStyleSettingsProvider.GetStyleSettingsModel(style.RangeIndex.Value,
					conditionModel, isDarkTheme, ColorHelper.ToColor(defaultBackColor),
					(type, scheme) => type.ToBarStyleSettingsModel(scheme));
			}
			SolidColorBrush scb = null;
			// Custom uses the style's own color, which may be absent; any other non-None type maps
			// to its predefined back color for the theme; None leaves the fill unset.
			if(style.AppearanceType == FormatConditionAppearanceType.Custom) {
				if(style.Color != null)
					scb = new SolidColorBrush(ColorHelper.FromARGB(style.Color.Value));
			} else if(style.AppearanceType != FormatConditionAppearanceType.None) {
				scb = new SolidColorBrush(ColorHelper.FromColor(style.AppearanceType.ToBackColor(isDarkTheme ? FormatConditionColorScheme.Dark : FormatConditionColorScheme.Light)));
			}
			// The border is removed only when a fill was chosen.
			if(scb != null) {
				barFormat.Fill = scb;
				barFormat.BorderThickness = new Thickness(0);
			}
			barFormat.ZeroLineBrush = GetZeroLineBrush();
			// The condition model is cast to BarConditionModel; when DrawAxis is off, the zero
			// line's thickness is set to 0 to hide it.
			BarConditionModel barCondition = conditionModel as BarConditionModel;
			if(!barCondition.BarOptions.DrawAxis) {
				barFormat.ZeroLineThickness = 0;
			}
			return barFormat;
		} 
		#endregion
		/// <summary>
		/// A tile of 1001 by 4 absolute units holds a 1000 by 3 bar and a 1 by 1 square at its
		/// lower-right corner, both painted with the theme's zero-line brush and repeated across
		/// the area.
		/// </summary>
		Brush GetZeroLineBrush() {
			GeometryGroup geometry = new GeometryGroup();
			geometry.Children.Add(new RectangleGeometry(new Rect(0, 0, 1000, 3)));
			geometry.Children.Add(new RectangleGeometry(new Rect(1000, 3, 1, 1)));
			return new DrawingBrush() {
				TileMode = TileMode.Tile,
				Viewport = new Rect(0, 0, 1001, 4),
				ViewportUnits = BrushMappingMode.Absolute,
				Drawing = new GeometryDrawing {
					Brush = (SolidColorBrush)resourceSearcher.FindResource(DashboardControlThemeKeys.BarZeroLineBrush),
					Geometry = geometry
				}
			};
		}
	}
	/// <summary>
	/// Treats two style settings as equal when all their visual fields and range index match and
	/// their rules' conditions have the same fixed colors; the rule index itself is not compared.
	/// </summary>
	public class StyleSettingsModelComparer : IEqualityComparer<StyleSettingsModel> {
		readonly ConditionalFormattingModel cfModel;
		public StyleSettingsModelComparer(ConditionalFormattingModel cfModel) {
			this.cfModel = cfModel;
		}
		public bool Equals(StyleSettingsModel x, StyleSettingsModel y) {
			// Image is compared by reference.
			if(x.IconType != y.IconType || x.AppearanceType != y.AppearanceType || x.RangeIndex != y.RangeIndex ||
				x.ForeColor != y.ForeColor || x.FontSize != y.FontSize || x.FontFamily != y.FontFamily ||
				(object)x.Image != (object)y.Image || x.Color != y.Color || x.FontStyle != y.FontStyle || x.IsBarStyle != y.IsBarStyle) {
				return false;
			}
			// Each setting's rule is looked up by RuleIndex, so both indexes must be valid for
			// RuleModels.
			return GradientConditionEquals(cfModel.RuleModels[x.RuleIndex].ConditionModel, cfModel.RuleModels[y.RuleIndex].ConditionModel);
		}
		/// <summary>
		/// Hashes only fields that Equals also compares, so equal settings hash alike; fixed colors
		/// are left out and only narrow the match in Equals.
		/// </summary>
		public int GetHashCode(StyleSettingsModel obj) {
			int result = obj.IconType.GetHashCode() ^ obj.AppearanceType.GetHashCode() ^ obj.FontSize.GetHashCode() ^ obj.IsBarStyle.GetHashCode();
			if(obj.RangeIndex != null)
				result ^= obj.RangeIndex.GetHashCode();
			if(obj.ForeColor != null)
				result ^= obj.ForeColor.GetHashCode();
			if(obj.FontFamily != null)
				result ^= obj.FontFamily.GetHashCode();
			if(obj.Image != null)
				result ^= obj.Image.GetHashCode();
			if(obj.Color != null)
				result ^= obj.Color.GetHashCode();
			if(obj.FontStyle != null)
				result ^= obj.FontStyle.GetHashCode();
			return result;
		}
		/// <summary>
		/// Returns true when either condition or its FixedColors is null; otherwise both maps must
		/// have the same count, and every key of x must exist in y with an equal value.
		/// </summary>
		bool GradientConditionEquals(ConditionModel x, ConditionModel y) {
			if(x != null && y != null && x.FixedColors != null && y.FixedColors != null) {
				bool isEquals = x.FixedColors.Count == y.FixedColors.Count;
				if(isEquals) {
					foreach(var pair in x.FixedColors) {
						// A key of x that is missing from y makes the conditions unequal.
						isEquals = y.FixedColors.ContainsKey(pair.Key) && pair.Value.Equals(y.FixedColors[pair.Key]);
						if(!isEquals)
							return isEquals;
					}
				}
				return isEquals;
			}
			return true;
		}
	}
}
