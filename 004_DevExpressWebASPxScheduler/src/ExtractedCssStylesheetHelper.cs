/*
 * Builds hashtables of style rules for the scheduler from storage colors: per-resource cell and
 * header rules, and per-status and per-label color rules. Each rule is keyed by a short class-name
 * string. Its value is a small hashtable that maps property keys such as "bgc", "brc" or "brbc" to
 * hex color strings from ColorUtils.ToHexColor. Resource rules take their colors from a
 * SchedulerColorSchema chosen for each resource. Status and label rules read each item's own color
 * and skip items whose color is empty.
 */
using System;
using System.Collections;
using System.Drawing;
using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using DevExpress.Web.Internal;
using ColorUtils = DevExpress.Web.Internal.ColorUtils;

namespace DevExpress.Web.ASPxScheduler {
	public class ExtractedCssStylesheetHelper {
		/// <summary>
		/// Keys use the text of the resource Id as postfix, plus one extra set with postfix "null"
		/// built from schema 0. Hashtable.Add throws ArgumentException on a duplicate key, so two
		/// resources whose Ids print the same, or an Id that prints as "null", make this throw.
		/// </summary>
		public static Hashtable GetResourcesCssRules(ASPxSchedulerStorage storage, SchedulerColorSchemaCollection resourceColorSchemas, bool needCellStyles, bool needHeaderStyles) {
			Hashtable result = new Hashtable();
			for (int i = 0; i < storage.Resources.Items.Count; i++) {
				Resource resource = storage.Resources.Items[i];
				GetExtractedResourceCssRules(result, (resource.Id).ToString(), resourceColorSchemas.GetSchema(resource.GetColor(), i), needCellStyles, needHeaderStyles);
			}
			GetExtractedResourceCssRules(result, "null", resourceColorSchemas.GetSchema(0), needCellStyles, needHeaderStyles);
			return result;
		}
		/// <summary>
		/// With needCellStyles it adds four cell rules, one for each combination of the work-time
		/// and last-hour flags. With needHeaderStyles it adds one "rh" rule, for example "rh7" for
		/// postfix "7".
		/// </summary>
		private static void GetExtractedResourceCssRules(Hashtable res, string selectorPostfix, SchedulerColorSchema colorSchema, bool needCellStyles, bool needHeaderStyles) {
			if (needCellStyles) {
				GetResourceCellCssStyle(res, selectorPostfix, colorSchema, true, false);
				GetResourceCellCssStyle(res, selectorPostfix, colorSchema, true, true);
				GetResourceCellCssStyle(res, selectorPostfix, colorSchema, false, true);
				GetResourceCellCssStyle(res, selectorPostfix, colorSchema, false, false);
			}
			if (needHeaderStyles)
				res.Add("rh" + selectorPostfix, GetResourceHeaderCssStyle(selectorPostfix, colorSchema));
		}
		/// <summary>
		/// Work-time cells use the schema's light colors. For the last hour item the bottom border
		/// argument is null, so CreateCssStyle leaves out "brbc".
		/// </summary>
		private static void GetResourceCellCssStyle(Hashtable res, string selectorPostfix, SchedulerColorSchema c, bool isWorkTime, bool isLastHourItem) {
			res.Add(CreateResourceCellClassNamePrefix(selectorPostfix, isWorkTime, isLastHourItem), CreateCssStyle(
				ColorUtils.ToHexColor(isWorkTime ? c.CellLight : c.Cell),
				ColorUtils.ToHexColor(isWorkTime ? c.CellLightBorderDark : c.CellBorderDark),
				!isLastHourItem ? ColorUtils.ToHexColor(isWorkTime ? c.CellLightBorder : c.CellBorder) : null)); 
		}
		/// <summary>
		/// Example: postfix "7", work time, not last hour gives "rtwnl7"; non-work time, last hour
		/// gives "rt7".
		/// </summary>
		private static string CreateResourceCellClassNamePrefix(string selectorPostfix, bool isWorkTime, bool isLastHourItem) {
			string key = "rt";
			if (isWorkTime)
				key += "w";
			if (!isLastHourItem)
				key += "nl";
			key += selectorPostfix;
			return key;
		}
		private static Hashtable CreateCssStyle(string bgColor, string borderColor, string borderBottomColor) {
			Hashtable result = new Hashtable() { { "bgc", bgColor }, { "brc", borderColor } };
			if (!string.IsNullOrEmpty(borderBottomColor))
				result.Add("brbc", borderBottomColor);
			return result;
		}
		private static Hashtable GetResourceHeaderCssStyle(string selectorPostfix, SchedulerColorSchema colorScheme) {
			return new Hashtable() { { "bgc", ColorUtils.ToHexColor(colorScheme.ResourceHeaderBackground) }, { "c", ColorUtils.ToHexColor(colorScheme.ResourceHeaderText) } };
		}
		public static Hashtable GetStatusesCssRules(ASPxSchedulerStorage storage) {
			return GetCollectionColorCssRules<IAppointmentStatus>(storage.Appointments.Statuses, "as", s => s.GetColor(), GetBackgroundColorCssStyle);
		}
		public static Hashtable GetLabelsCssRules(ASPxSchedulerStorage storage) {
			return GetCollectionColorCssRules<IAppointmentLabel>(storage.Appointments.Labels, "al", l => l.GetColor(), GetBackgroundColorCssStyle);
		}
		public static Hashtable GetStatusesBackgroundCssRules(ASPxSchedulerStorage storage) {
			return GetCollectionColorCssRules<IAppointmentStatus>(storage.Appointments.Statuses, "asb", s => GetStatusBorderColor(s), GetBorderColorCssStyle);
		}
		/// <summary>
		/// The key is the prefix plus the item's index, so a colored third status gives "as2".
		/// Items whose color is Color.Empty add nothing, so the indexes in the keys can have gaps.
		/// </summary>
		protected static Hashtable GetCollectionColorCssRules<T>(DXCollectionBase<T> collection, string keyPrefix, Func<T, Color> colorGetter, Func<Color, Hashtable> styleCreator) where T : IUserInterfaceObject{
			Hashtable res = new Hashtable();
			collection.ForEach(item => {
				Color color = colorGetter(item);
				if(color != Color.Empty)
					res.Add(keyPrefix + collection.IndexOf(item), styleCreator(color));
			});
			return res;
		}
		protected static Hashtable GetBackgroundColorCssStyle(Color color) {
			return new Hashtable() { { "bgc", ColorUtils.ToHexColor(color) } };
		}
		protected static Hashtable GetBorderColorCssStyle(Color color) {
			return new Hashtable() { { "brc", ColorUtils.ToHexColor(color) } };
		}
		/// <summary>
		/// A white status color is replaced with LightGray, so a white status never gets a white
		/// border rule.
		/// </summary>
		private static Color GetStatusBorderColor(IAppointmentStatus status) {
			Color color = status.GetColor();
			if (SchedulerColorUtils.IsWhiteColor(color))
				return Color.LightGray;
			return color;
		}
	}
}
