/*
 * Maps each BootstrapIcon value to three alternative icon class strings: one "glyphicon" set, one
 * embedded "dxbs-icon" set and one "fa" set. The static constructor fills the table once, before
 * first use, with each string built by joining a fixed prefix to a per-set postfix. GetCssClass is
 * the lookup, turning an icon into the string form of its entry.
 */
using System.Collections.Generic;
using DevExpress.Utils;

namespace DevExpress.Web.Bootstrap.Internal {
	public static class BootstrapIconCssClasses {
		/// <summary>
		/// Each prefix carries two classes separated by a space: the set's base class and the start
		/// of the icon-specific class, so a postfix completes the second class.
		/// </summary>
		private const string GlyphiconClassPrefix = "glyphicon glyphicon-";
		private const string EmbeddedIconClassPrefix = "dxbs-icon dxbs-icon-";
		private const string FontAwesomeIconClassPrefix = "fa fa-";
		/// <summary>
		/// Keyed by enum value, and Dictionary.Add throws on a duplicate key, so each icon can
		/// appear only once here.
		/// </summary>
		internal static Dictionary<BootstrapIcon, BootstrapRenderIconCssClass> IconCssClasses = new Dictionary<BootstrapIcon, BootstrapRenderIconCssClass>();
		/// <summary>
		/// Argument order is glyphicon, embedded, then "fa" postfix. Icons missing from this list
		/// are not errors; GetCssClass returns an empty string for them.
		/// </summary>
		static BootstrapIconCssClasses() {
			IconCssClasses.Add(BootstrapIcon.Remove, CreateIconClass("remove", "remove", "remove"));
			IconCssClasses.Add(BootstrapIcon.Error, CreateIconClass("exclamation-sign", "error", "exclamation-circle"));
			IconCssClasses.Add(BootstrapIcon.Ellipsis, CreateIconClass("option-horizontal", "ellipsis", "ellipsis-h"));
			IconCssClasses.Add(BootstrapIcon.ArrowUp, CreateIconClass("arrow-up", "arrow-up", "arrow-up"));
			IconCssClasses.Add(BootstrapIcon.ArrowDown, CreateIconClass("arrow-down", "arrow-down", "arrow-down"));
			IconCssClasses.Add(BootstrapIcon.Filter, CreateIconClass("filter", "filter", "filter"));
			IconCssClasses.Add(BootstrapIcon.Refresh, CreateIconClass("refresh", "refresh", "refresh"));
			IconCssClasses.Add(BootstrapIcon.AngleDown, CreateIconClass("chevron-down", "angle-down", "chevron-down"));
			IconCssClasses.Add(BootstrapIcon.AngleUp, CreateIconClass("chevron-up", "angle-up", "chevron-up"));
			IconCssClasses.Add(BootstrapIcon.AngleRight, CreateIconClass("chevron-right", "angle-right", "chevron-right"));
			IconCssClasses.Add(BootstrapIcon.AngleLeft, CreateIconClass("chevron-left", "angle-left", "chevron-left"));
			IconCssClasses.Add(BootstrapIcon.Minus, CreateIconClass("minus", "minus", "minus"));
			IconCssClasses.Add(BootstrapIcon.Plus, CreateIconClass("plus", "plus", "plus"));
			IconCssClasses.Add(BootstrapIcon.Check, CreateIconClass("ok", "check", "check"));
			IconCssClasses.Add(BootstrapIcon.Forward, CreateIconClass("forward", "forward", "angle-double-right"));
			IconCssClasses.Add(BootstrapIcon.Backward, CreateIconClass("backward", "backward", "angle-double-left"));
			IconCssClasses.Add(BootstrapIcon.FastForward, CreateIconClass("fast-forward", "fast-forward", "fast-forward"));
			IconCssClasses.Add(BootstrapIcon.FastBackward, CreateIconClass("fast-backward", "fast-backward", "fast-backward"));
			// Triangle icons reuse the angle postfixes in the embedded and "fa" sets, so
			// TriangleLeft and AngleLeft give the same class there and differ only in the
			// glyphicon set.
			IconCssClasses.Add(BootstrapIcon.TriangleLeft, CreateIconClass("triangle-left", "angle-left", "angle-left"));
			IconCssClasses.Add(BootstrapIcon.TriangleRight, CreateIconClass("triangle-right", "angle-right", "angle-right"));
			IconCssClasses.Add(BootstrapIcon.TriangleTop, CreateIconClass("triangle-top", "angle-up", "angle-up"));
			IconCssClasses.Add(BootstrapIcon.TriangleBottom, CreateIconClass("triangle-bottom", "angle-down", "angle-down"));
			IconCssClasses.Add(BootstrapIcon.List, CreateIconClass("list-alt", "list", "list-alt"));
			IconCssClasses.Add(BootstrapIcon.Hamburger, CreateIconClass("menu-hamburger", "hamburger", "navicon"));
			IconCssClasses.Add(BootstrapIcon.FolderOpen, CreateIconClass("folder-open", "folder-open", "folder-open"));
			IconCssClasses.Add(BootstrapIcon.Edit, CreateIconClass("pencil", "edit", "pencil"));
			IconCssClasses.Add(BootstrapIcon.Search, CreateIconClass("search", "search", "search"));
			IconCssClasses.Add(BootstrapIcon.Gear, CreateIconClass("cog", "gear", "gear"));
			IconCssClasses.Add(BootstrapIcon.SquareUp, CreateIconClass("collapse-up", "collapse", "caret-square-o-up"));
			IconCssClasses.Add(BootstrapIcon.SquareDown, CreateIconClass("collapse-down", "exp", "caret-square-o-down"));
			IconCssClasses.Add(BootstrapIcon.Checked, CreateIconClass("check", "checked", "check-square-o"));
			IconCssClasses.Add(BootstrapIcon.Unchecked, CreateIconClass("unchecked", "unchecked", "square-o"));
			IconCssClasses.Add(BootstrapIcon.Bell, CreateIconClass("bell", "bell", "bell"));
		}
		/// <summary>
		/// Example: ("ok", "check", "check") gives "glyphicon glyphicon-ok", "dxbs-icon
		/// dxbs-icon-check" and "fa fa-check".
		/// </summary>
		static BootstrapRenderIconCssClass CreateIconClass(string glyphiconCssClassPostfix, string embeddedCssClassPostfix, string fontAwesomeCssClassPostfix) {
			return new BootstrapRenderIconCssClass(GlyphiconClassPrefix + glyphiconCssClassPostfix,
				EmbeddedIconClassPrefix + embeddedCssClassPostfix, FontAwesomeIconClassPrefix + fontAwesomeCssClassPostfix);
		}
		/// <summary>
		/// Which of the three strings comes back, or how they are combined, is decided by
		/// BootstrapRenderIconCssClass.ToString.
		/// </summary>
		public static string GetCssClass(BootstrapIcon icon) {
			// ContainsKey guards the indexer, which would throw KeyNotFoundException for an
			// unmapped icon.
			if(IconCssClasses.ContainsKey(icon))
				return IconCssClasses[icon].ToString();
			return string.Empty;
		}
	}
}
