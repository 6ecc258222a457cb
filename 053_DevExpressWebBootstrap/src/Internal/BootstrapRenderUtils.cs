/*
 * Maps Bootstrap elements, states, contextual options and sizes to CSS class names and appends
 * them to ASP.NET WebControls, picking Bootstrap 3 or Bootstrap 4 names by the configured mode. A
 * static constructor fills the shared lookup dictionaries once, and the Set* methods read them,
 * join a base class with a suffix and hand the result to RenderUtils.AppendDefaultDXClassName.
 * Factory methods build span, anchor and button controls through the same helpers, and the
 * Register* methods add the embedded CSS and script resources to a page. Other helpers fill client
 * settings dictionaries for loading panels and overlays, and rewrite class selectors inside
 * embedded CSS text to match the current mode.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	using DevExpress.Web.Internal;
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.Text.RegularExpressions;
	using System.Web;
	using System.Web.UI;
	using System.Web.UI.WebControls;

	/// <summary>
	/// Static helper whose lookup tables are shared by every caller; the tables are filled only in
	/// the static constructor and are only read afterwards.
	/// </summary>
	public class BootstrapRenderUtils {
		/// <summary>
		/// Every embedded resource name below is built by concatenating this prefix with a folder
		/// and a file name, e.g. CoreScriptResourceName becomes
		/// "DevExpress.Web.Bootstrap.Scripts.Core.js".
		/// </summary>
		const string resourcePrefix = "DevExpress.Web.Bootstrap.";
		protected internal const string ScriptsResourcePath = resourcePrefix + "Scripts.";
		protected internal const string CssResourcePath = resourcePrefix + "Css.";
		/// <summary>
		/// Design-mode sheets sit one folder below the regular CSS folder, so their names start
		/// with CssResourcePath and also pass the CssResourcePath prefix test in
		/// ParseBootstrapModeDependantCssSelectors.
		/// </summary>
		protected internal const string CssDesignModeResourcePath = CssResourcePath + "DesignMode.";
		protected internal const string FontResourcePath = resourcePrefix + "Font.";
		protected internal const string Bootstrap3SystemCssResourceName = CssResourcePath + "system-v3.css";
		protected internal const string Bootstrap4SystemCssResourceName = CssResourcePath + "system-v4.css";
		protected internal const string Bootstrap3SystemDesignModeCssResourceName = CssDesignModeResourcePath + "system-v3.css";
		protected internal const string Bootstrap4SystemDesignModeCssResourceName = CssDesignModeResourcePath + "system-v4.css";
		protected internal const string GlyphiconDesignModeImageResourceName = CssDesignModeResourcePath + "glyphicon.gif";
		protected internal const string IconsCssResourceName = CssResourcePath + "icons.css";
		/// <summary>
		/// The icon font is embedded in five formats; only IconsCssResourceName is registered here,
		/// in RegisterSystemCss.
		/// </summary>
		protected internal const string IconsFontEotResourceName = FontResourcePath + "dxbs-icons.eot";
		protected internal const string IconsFontSvgResourceName = FontResourcePath + "dxbs-icons.svg";
		protected internal const string IconsFontTtfResourceName = FontResourcePath + "dxbs-icons.ttf";
		protected internal const string IconsFontWoffResourceName = FontResourcePath + "dxbs-icons.woff";
		protected internal const string IconsFontWoff2ResourceName = FontResourcePath + "dxbs-icons.woff2";
		protected internal const string CoreScriptResourceName = ScriptsResourcePath + "Core.js";
		protected internal const string UtilsScriptResourceName = ScriptsResourcePath + "Utils.js";
		public const string CaretIconCssClass = "caret";
		public const string CloseIconCssClass = "close";
		/// <summary>
		/// Base class per element; string concatenation and ToString on these values yield the
		/// class name that is actually appended.
		/// </summary>
		internal static Dictionary<BootstrapRenderElement, BootstrapRenderCssClass> RenderElementCssClasses = new Dictionary<BootstrapRenderElement, BootstrapRenderCssClass>();
		internal static Dictionary<BootstrapRenderState, BootstrapRenderCssClass> RenderStateCssClasses = new Dictionary<BootstrapRenderState, BootstrapRenderCssClass>();
		/// <summary>
		/// Suffix tables: each lookup uses the dictionary indexer, so a value with no entry throws
		/// KeyNotFoundException instead of producing a class.
		/// </summary>
		internal static Dictionary<BootstrapRenderOption, string> RenderOptionClassSuffixes = new Dictionary<BootstrapRenderOption, string>();
		internal static Dictionary<BootstrapSizing, string> SizingClassSuffixes = new Dictionary<BootstrapSizing, string>();
		internal static Dictionary<BootstrapDialogSizing, string> DialogSizingClassSuffixes = new Dictionary<BootstrapDialogSizing, string>();
		internal static Dictionary<BootstrapGridSizing, string> GridSizingClassSuffixes = new Dictionary<BootstrapGridSizing, string>();
		internal static Dictionary<BootstrapProgressBarRenderOption, string> ProgressBarRenderOptionClassSuffixes = new Dictionary<BootstrapProgressBarRenderOption, string>();
		internal static Dictionary<BootstrapImageOption, string> ImageClassSuffixes = new Dictionary<BootstrapImageOption, string>();
		internal static Dictionary<BootstrapPosition, string> PositionClassSuffixes = new Dictionary<BootstrapPosition, string>();
		/// <summary>
		/// System stylesheet resource per Bootstrap mode; RegisterSystemCss indexes it with the
		/// current mode, so a mode without an entry throws.
		/// </summary>
		internal static Dictionary<BootstrapMode, string> CssResources = new Dictionary<BootstrapMode, string>();
		internal static Dictionary<BootstrapMode, string> DesignModeCssResources = new Dictionary<BootstrapMode, string>();
		/// <summary>
		/// Runs once, before the first use of the class; a duplicate key in any Add call would
		/// throw and leave the type unusable.
		/// </summary>
		static BootstrapRenderUtils() {
			// Two-argument entries pair names that differ between Bootstrap 3 and 4 (panel and
			// card, label and badge), with an empty string where one version has no counterpart.
			RenderElementCssClasses.Add(BootstrapRenderElement.Pagination, new BootstrapRenderCssClass("pagination"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PageItem, new BootstrapRenderCssClass("", "page-item"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PageLink, new BootstrapRenderCssClass("", "page-link"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PageHeader, new BootstrapRenderCssClass("page-header", ""));
			RenderElementCssClasses.Add(BootstrapRenderElement.ButtonGroup, new BootstrapRenderCssClass("btn-group"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ButtonGroupVertical, new BootstrapRenderCssClass("btn-group-vertical"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Button, new BootstrapRenderCssClass("btn"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ButtonToolbar, new BootstrapRenderCssClass("btn-toolbar"));
			RenderElementCssClasses.Add(BootstrapRenderElement.FormCheckInput, new BootstrapRenderCssClass("", "form-check-input"));
			RenderElementCssClasses.Add(BootstrapRenderElement.FormCheckLabel, new BootstrapRenderCssClass("", "form-check-label"));
			RenderElementCssClasses.Add(BootstrapRenderElement.CheckBox, new BootstrapRenderCssClass("checkbox", "form-check"));
			// One entry may hold several space-separated classes, as here and in ModalBackDropIn.
			RenderElementCssClasses.Add(BootstrapRenderElement.InlineCheckBox, new BootstrapRenderCssClass("checkbox-inline", "form-check form-check-inline"));
			RenderElementCssClasses.Add(BootstrapRenderElement.RadioButton, new BootstrapRenderCssClass("radio", "form-check"));
			RenderElementCssClasses.Add(BootstrapRenderElement.InlineRadioButton, new BootstrapRenderCssClass("radio-inline", "form-check form-check-inline"));
			RenderElementCssClasses.Add(BootstrapRenderElement.InputGroup, new BootstrapRenderCssClass("input-group"));
			RenderElementCssClasses.Add(BootstrapRenderElement.InputGroupAddon, new BootstrapRenderCssClass("input-group-addon", ""));
			RenderElementCssClasses.Add(BootstrapRenderElement.InputGroupAppend, new BootstrapRenderCssClass("", "input-group-append"));
			RenderElementCssClasses.Add(BootstrapRenderElement.InputGroupPrepend, new BootstrapRenderCssClass("", "input-group-prepend"));
			RenderElementCssClasses.Add(BootstrapRenderElement.InputGroupAppendButton, new BootstrapRenderCssClass("input-group-btn", "input-group-append"));
			RenderElementCssClasses.Add(BootstrapRenderElement.InputGroupPrependButton, new BootstrapRenderCssClass("input-group-btn", "input-group-prepend"));
			RenderElementCssClasses.Add(BootstrapRenderElement.InputGroupText, new BootstrapRenderCssClass("", "input-group-text"));
			RenderElementCssClasses.Add(BootstrapRenderElement.FormHorizontal, new BootstrapRenderCssClass("form-horizontal"));
			RenderElementCssClasses.Add(BootstrapRenderElement.FormInline, new BootstrapRenderCssClass("form-inline"));
			RenderElementCssClasses.Add(BootstrapRenderElement.FormGroup, new BootstrapRenderCssClass("form-group"));
			RenderElementCssClasses.Add(BootstrapRenderElement.FormControl, new BootstrapRenderCssClass("form-control"));
			RenderElementCssClasses.Add(BootstrapRenderElement.FormControlFeedback, new BootstrapRenderCssClass("form-control-feedback", "dxbs-feedback"));
			RenderElementCssClasses.Add(BootstrapRenderElement.FormControlLabel, new BootstrapRenderCssClass("control-label", "col-form-label"));
			RenderElementCssClasses.Add(BootstrapRenderElement.FormControlStatic, new BootstrapRenderCssClass("form-control-static", "form-control-plaintext"));
			RenderElementCssClasses.Add(BootstrapRenderElement.InvalidFormControl, new BootstrapRenderCssClass("", "is-invalid"));
			RenderElementCssClasses.Add(BootstrapRenderElement.InvalidFeedback, new BootstrapRenderCssClass("", "invalid-feedback"));
			RenderElementCssClasses.Add(BootstrapRenderElement.HelpBlock, new BootstrapRenderCssClass("help-block", "form-text"));
			RenderElementCssClasses.Add(BootstrapRenderElement.FormGroupError, new BootstrapRenderCssClass("help-block", "invalid-feedback"));
			RenderElementCssClasses.Add(BootstrapRenderElement.HiddenLabel, new BootstrapRenderCssClass("sr-only"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Label, new BootstrapRenderCssClass("label", "badge"));
			RenderElementCssClasses.Add(BootstrapRenderElement.DropDownMenu, new BootstrapRenderCssClass("dropdown-menu"));
			RenderElementCssClasses.Add(BootstrapRenderElement.DropDownItem, new BootstrapRenderCssClass("", "dropdown-item"));
			RenderElementCssClasses.Add(BootstrapRenderElement.DropDownToggle, new BootstrapRenderCssClass("dropdown-toggle"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Divider, new BootstrapRenderCssClass("divider", "dropdown-divider"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Table, new BootstrapRenderCssClass("table"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TableBordered, new BootstrapRenderCssClass("table-bordered"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TableStriped, new BootstrapRenderCssClass("table-striped"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TableActive, new BootstrapRenderCssClass("dxbs-table-active", "table-active"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TableHover, new BootstrapRenderCssClass("table-hover"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TableCondensed, new BootstrapRenderCssClass("table-condensed", "table-sm"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PanelGroup, new BootstrapRenderCssClass("panel-group"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Panel, new BootstrapRenderCssClass("panel", "card"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PanelHeading, new BootstrapRenderCssClass("panel-heading", "card-header"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PanelTitle, new BootstrapRenderCssClass("panel-title", "card-title"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PanelBody, new BootstrapRenderCssClass("panel-body", "card-body"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PanelFooter, new BootstrapRenderCssClass("panel-footer", "card-footer"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PanelLink, new BootstrapRenderCssClass("", "card-link"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Link, new BootstrapRenderCssClass("", "nav-link"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Modal, new BootstrapRenderCssClass("modal"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ModalBackDrop, new BootstrapRenderCssClass("modal-backdrop"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ModalBackDropIn, new BootstrapRenderCssClass("modal-backdrop in", "modal-backdrop show"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ModalDialog, new BootstrapRenderCssClass("modal-dialog"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ModalContent, new BootstrapRenderCssClass("modal-content"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ModalHeader, new BootstrapRenderCssClass("modal-header"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ModalFooter, new BootstrapRenderCssClass("modal-footer"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ModalBody, new BootstrapRenderCssClass("modal-body"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ModalTitle, new BootstrapRenderCssClass("modal-title"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Nav, new BootstrapRenderCssClass("nav"));
			RenderElementCssClasses.Add(BootstrapRenderElement.NavItem, new BootstrapRenderCssClass("", "nav-item"));
			RenderElementCssClasses.Add(BootstrapRenderElement.NavLink, new BootstrapRenderCssClass("", "nav-link"));
			RenderElementCssClasses.Add(BootstrapRenderElement.NavPills, new BootstrapRenderCssClass("nav-pills"));
			RenderElementCssClasses.Add(BootstrapRenderElement.NavTabs, new BootstrapRenderCssClass("nav-tabs"));
			RenderElementCssClasses.Add(BootstrapRenderElement.NavStacked, new BootstrapRenderCssClass("nav-stacked", "flex-column"));
			RenderElementCssClasses.Add(BootstrapRenderElement.NavJustified, new BootstrapRenderCssClass("nav-justified"));
			RenderElementCssClasses.Add(BootstrapRenderElement.NavBar, new BootstrapRenderCssClass("navbar"));
			RenderElementCssClasses.Add(BootstrapRenderElement.NavBarCollapse, new BootstrapRenderCssClass("navbar-collapse"));
			RenderElementCssClasses.Add(BootstrapRenderElement.NavBarNav, new BootstrapRenderCssClass("navbar-nav"));
			RenderElementCssClasses.Add(BootstrapRenderElement.NavBarInverse, new BootstrapRenderCssClass("navbar-inverse"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Row, new BootstrapRenderCssClass("row"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Column, new BootstrapRenderCssClass("col"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TabContent, new BootstrapRenderCssClass("tab-content"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TabPane, new BootstrapRenderCssClass("tab-pane"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Alert, new BootstrapRenderCssClass("alert"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PreformattedScrollable, new BootstrapRenderCssClass("pre-scrollable"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Text, new BootstrapRenderCssClass("text"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TextMuted, new BootstrapRenderCssClass("text-muted"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TextWhite, new BootstrapRenderCssClass("", "text-white"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TextCenter, new BootstrapRenderCssClass("text-center"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TextLeft, new BootstrapRenderCssClass("text-left"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TextRight, new BootstrapRenderCssClass("text-right"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Background, new BootstrapRenderCssClass("bg"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Clearfix, new BootstrapRenderCssClass("clearfix"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Progress, new BootstrapRenderCssClass("progress"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ProgressBar, new BootstrapRenderCssClass("progress-bar"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ListUnstyled, new BootstrapRenderCssClass("list-unstyled"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ListGroup, new BootstrapRenderCssClass("list-group"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ListGroupFlush, new BootstrapRenderCssClass("", "list-group-flush"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ListGroupItem, new BootstrapRenderCssClass("list-group-item"));
			RenderElementCssClasses.Add(BootstrapRenderElement.ListGroupItemAction, new BootstrapRenderCssClass("", "list-group-item-action"));
			// Component and CustomComponent carry an empty class, so SetRenderElement adds no
			// Bootstrap name for them beyond any sizing or option class.
			RenderElementCssClasses.Add(BootstrapRenderElement.Component, new BootstrapRenderCssClass(""));
			RenderElementCssClasses.Add(BootstrapRenderElement.CustomComponent, new BootstrapRenderCssClass(""));
			RenderElementCssClasses.Add(BootstrapRenderElement.Badge, new BootstrapRenderCssClass("badge"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Image, new BootstrapRenderCssClass("img"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Well, new BootstrapRenderCssClass("well"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Position, new BootstrapRenderCssClass("dxbs-position", "position"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Border, new BootstrapRenderCssClass("", "border"));
			RenderElementCssClasses.Add(BootstrapRenderElement.BorderBottom, new BootstrapRenderCssClass("", "border-bottom"));
			RenderElementCssClasses.Add(BootstrapRenderElement.BorderLeft, new BootstrapRenderCssClass("", "border-left"));
			RenderElementCssClasses.Add(BootstrapRenderElement.BorderRight, new BootstrapRenderCssClass("", "border-right"));
			RenderElementCssClasses.Add(BootstrapRenderElement.BorderTop, new BootstrapRenderCssClass("", "border-top"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Popover, new BootstrapRenderCssClass("popover"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PopoverArrow, new BootstrapRenderCssClass("arrow"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PopoverBody, new BootstrapRenderCssClass("popover-content", "popover-body"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PopoverHeader, new BootstrapRenderCssClass("popover-title", "popover-header"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PopoverBottom, new BootstrapRenderCssClass("bottom", "bs-popover-bottom"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PopoverLeft, new BootstrapRenderCssClass("left", "bs-popover-left"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PopoverRight, new BootstrapRenderCssClass("right", "bs-popover-right"));
			RenderElementCssClasses.Add(BootstrapRenderElement.PopoverTop, new BootstrapRenderCssClass("top", "bs-popover-top"));
			RenderElementCssClasses.Add(BootstrapRenderElement.Tooltip, new BootstrapRenderCssClass("tooltip"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TooltipArrow, new BootstrapRenderCssClass("tooltip-arrow", "arrow"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TooltipContent, new BootstrapRenderCssClass("tooltip-inner"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TooltipBottom, new BootstrapRenderCssClass("bottom", "bs-tooltip-bottom"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TooltipLeft, new BootstrapRenderCssClass("left", "bs-tooltip-left"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TooltipRight, new BootstrapRenderCssClass("right", "bs-tooltip-right"));
			RenderElementCssClasses.Add(BootstrapRenderElement.TooltipTop, new BootstrapRenderCssClass("top", "bs-tooltip-top"));
			// None maps to an empty suffix, but SetRenderElement skips the option step entirely
			// for None, so this entry only matters to other lookups.
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.None, "");
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.Default, "-default");
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.Primary, "-primary");
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.Secondary, "-secondary");
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.Success, "-success");
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.Info, "-info");
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.Warning, "-warning");
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.Danger, "-danger");
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.Link, "-link");
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.Light, "-light");
			RenderOptionClassSuffixes.Add(BootstrapRenderOption.Dark, "-dark");
			// State classes are appended whole by SetRenderState; Active is also used for animated
			// progress bars under Bootstrap 3.
			RenderStateCssClasses.Add(BootstrapRenderState.Active, new BootstrapRenderCssClass("active"));
			RenderStateCssClasses.Add(BootstrapRenderState.Disabled, new BootstrapRenderCssClass("disabled"));
			RenderStateCssClasses.Add(BootstrapRenderState.Readonly, new BootstrapRenderCssClass("readonly"));
			RenderStateCssClasses.Add(BootstrapRenderState.HasError, new BootstrapRenderCssClass("has-error", ""));
			RenderStateCssClasses.Add(BootstrapRenderState.HasFeedback, new BootstrapRenderCssClass("has-feedback", ""));
			RenderStateCssClasses.Add(BootstrapRenderState.Hidden, new BootstrapRenderCssClass("hidden", "dxbs-hidden"));
			RenderStateCssClasses.Add(BootstrapRenderState.Success, new BootstrapRenderCssClass("success"));
			RenderStateCssClasses.Add(BootstrapRenderState.Info, new BootstrapRenderCssClass("info"));
			RenderStateCssClasses.Add(BootstrapRenderState.Warning, new BootstrapRenderCssClass("warning"));
			RenderStateCssClasses.Add(BootstrapRenderState.Danger, new BootstrapRenderCssClass("danger"));
			// Progress bar contexts are a subset of the general options and are joined to either
			// the Background or the ProgressBar class by SetProgressBarRenderStyle.
			ProgressBarRenderOptionClassSuffixes.Add(BootstrapProgressBarRenderOption.None, "");
			ProgressBarRenderOptionClassSuffixes.Add(BootstrapProgressBarRenderOption.Success, "-success");
			ProgressBarRenderOptionClassSuffixes.Add(BootstrapProgressBarRenderOption.Info, "-info");
			ProgressBarRenderOptionClassSuffixes.Add(BootstrapProgressBarRenderOption.Warning, "-warning");
			ProgressBarRenderOptionClassSuffixes.Add(BootstrapProgressBarRenderOption.Danger, "-danger");
			ImageClassSuffixes.Add(BootstrapImageOption.Circle, "-circle");
			ImageClassSuffixes.Add(BootstrapImageOption.Responsive, "-responsive");
			ImageClassSuffixes.Add(BootstrapImageOption.Rounded, "-rounded");
			ImageClassSuffixes.Add(BootstrapImageOption.Thumbnail, "-thumbnail");
			// NotSet and Normal both map to no suffix, and SetRenderElement skips sizing for them,
			// so only Small and Large produce a class.
			SizingClassSuffixes.Add(BootstrapSizing.NotSet, "");
			SizingClassSuffixes.Add(BootstrapSizing.Small, "-sm");
			SizingClassSuffixes.Add(BootstrapSizing.Normal, "");
			SizingClassSuffixes.Add(BootstrapSizing.Large, "-lg");
			// Dialog suffixes are joined to the fixed "dxbs-dialog" prefix in SetDialogSizing,
			// e.g. Large gives "dxbs-dialog-lg".
			DialogSizingClassSuffixes.Add(BootstrapDialogSizing.ExtraLarge, "-xl");
			DialogSizingClassSuffixes.Add(BootstrapDialogSizing.Large, "-lg");
			DialogSizingClassSuffixes.Add(BootstrapDialogSizing.Medium, "-md");
			DialogSizingClassSuffixes.Add(BootstrapDialogSizing.Small, "-sm");
			// The mode is read once here, when the type initializes, so the ExtraSmall suffix
			// stays fixed even though later calls read BootstrapMode afresh; in Bootstrap 4 mode
			// ExtraSmall columns become plain "col-N".
			GridSizingClassSuffixes.Add(BootstrapGridSizing.ExtraSmall, (BootstrapMode == BootstrapMode.Bootstrap3) ? "-xs" : "");
			GridSizingClassSuffixes.Add(BootstrapGridSizing.Small, "-sm");
			GridSizingClassSuffixes.Add(BootstrapGridSizing.Medium, "-md");
			GridSizingClassSuffixes.Add(BootstrapGridSizing.Large, "-lg");
			GridSizingClassSuffixes.Add(BootstrapGridSizing.ExtraLarge, "-xl");
			PositionClassSuffixes.Add(BootstrapPosition.Static, "-static");
			PositionClassSuffixes.Add(BootstrapPosition.Relative, "-relative");
			PositionClassSuffixes.Add(BootstrapPosition.Absolute, "-absolute");
			PositionClassSuffixes.Add(BootstrapPosition.Fixed, "-fixed");
			PositionClassSuffixes.Add(BootstrapPosition.Sticky, "-sticky");
			// Both modes need an entry here and in DesignModeCssResources because
			// RegisterSystemCss indexes them directly.
			CssResources.Add(BootstrapMode.Bootstrap3, Bootstrap3SystemCssResourceName);
			CssResources.Add(BootstrapMode.Bootstrap4, Bootstrap4SystemCssResourceName);
			DesignModeCssResources.Add(BootstrapMode.Bootstrap3, Bootstrap3SystemDesignModeCssResourceName);
			DesignModeCssResources.Add(BootstrapMode.Bootstrap4, Bootstrap4SystemDesignModeCssResourceName);
		}
		/// <summary>
		/// Both properties read BootstrapConfigurationSettings on every access, so the render
		/// methods follow the current configuration.
		/// </summary>
		public static BootstrapMode BootstrapMode { get { return BootstrapConfigurationSettings.BootstrapMode; } }
		public static BootstrapIconSet BootstrapIconSet { get { return BootstrapConfigurationSettings.BootstrapIconSet; } }
		/// <summary>
		/// Registers the mode's system stylesheet first, then the design-mode sheet when requested,
		/// then the icon sheet only when the embedded icon set is configured.
		/// </summary>
		public static void RegisterSystemCss(Page page, bool designMode = false) {
			ResourceManager.RegisterCssResource(page, typeof(BootstrapRenderUtils), CssResources[BootstrapMode]);
			if(designMode)
				ResourceManager.RegisterCssResource(page, typeof(BootstrapRenderUtils), DesignModeCssResources[BootstrapMode]);
			if(BootstrapIconSet == BootstrapIconSet.Embedded)
				ResourceManager.RegisterCssResource(page, typeof(BootstrapRenderUtils), IconsCssResourceName);
		}
		/// <summary>
		/// Adds the Core and Utils client scripts to the page in that order.
		/// </summary>
		public static void RegisterBaseScripts(Page page) {
			ResourceManager.RegisterScriptResource(page, typeof(BootstrapRenderUtils), CoreScriptResourceName);
			ResourceManager.RegisterScriptResource(page, typeof(BootstrapRenderUtils), UtilsScriptResourceName);
		}
		/// <summary>
		/// Example: Small gives "dxbs-dialog-sm"; a sizing value without an entry throws.
		/// </summary>
		public static void SetDialogSizing(WebControl control, BootstrapDialogSizing sizing) {
			RenderUtils.AppendDefaultDXClassName(control, string.Format("{0}{1}", "dxbs-dialog", DialogSizingClassSuffixes[sizing]));
		}
		/// <summary>
		/// Appends only each element's base class, with no option or sizing suffix; an empty array
		/// appends nothing.
		/// </summary>
		public static void SetRenderElement(WebControl control, params BootstrapRenderElement[] elements) {
			foreach(var element in elements)
				SetRenderElement(control, element, BootstrapRenderOption.None, BootstrapSizing.Normal, false);
		}
		/// <summary>
		/// Convenience overload with no contextual option; setSizingOnly skips the base class and
		/// adds only the size class.
		/// </summary>
		public static void SetRenderElement(WebControl control, BootstrapRenderElement element, BootstrapSizing sizing, bool setSizingOnly = false) {
			SetRenderElement(control, element, BootstrapRenderOption.None, sizing, setSizingOnly);
		}
		/// <summary>
		/// Convenience overload with normal sizing; setOptionOnly skips the base class and adds
		/// only the option class.
		/// </summary>
		public static void SetRenderElement(WebControl control, BootstrapRenderElement element, BootstrapRenderOption option, bool setOptionOnly = false) {
			SetRenderElement(control, element, option, BootstrapSizing.Normal, setOptionOnly);
		}
		/// <summary>
		/// Core routine: appends the base class, then a size class, then a contextual option class,
		/// each step depending on the element, the mode and the flags.
		/// </summary>
		public static void SetRenderElement(WebControl control, BootstrapRenderElement element, BootstrapRenderOption option, BootstrapSizing sizing, bool setOptionSizingOnly = false) {
			// Text and Background never receive their bare base class, so Text with Danger yields
			// only the option class, such as text-danger, not a lone "text".
			setOptionSizingOnly = setOptionSizingOnly || element == BootstrapRenderElement.Text || element == BootstrapRenderElement.Background;
			if(!setOptionSizingOnly)
				RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[element].ToString());
			// Sizing reuses the element's base class as the stem, e.g. Button with Large gives
			// "btn-lg".
			switch(sizing) {
				case BootstrapSizing.NotSet:
				case BootstrapSizing.Normal:
					break;
				default:
					// A modal dialog takes its size from the Modal class, so ModalDialog with
					// Small adds "modal-sm" rather than "modal-dialog-sm".
					if(element == BootstrapRenderElement.ModalDialog)
						RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[BootstrapRenderElement.Modal] + SizingClassSuffixes[sizing]);
					else
						RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[element] + SizingClassSuffixes[sizing]);
					break;
			}
			// Comparisons such as >= Bootstrap4 rely on the numeric order of the BootstrapMode
			// enum values.
			if(option != BootstrapRenderOption.None) {
				if(BootstrapMode >= BootstrapMode.Bootstrap4) {
					// Bootstrap 4 has no "-default" context, so Default is rendered as Secondary,
					// e.g. Button with Default gives "btn-secondary".
					if(option == BootstrapRenderOption.Default)
						option = BootstrapRenderOption.Secondary;
					// Under Bootstrap 4 only these six elements receive an option class; any other
					// element gets none, whatever the option.
					switch(element) {
						case BootstrapRenderElement.Button:
						case BootstrapRenderElement.Label:
						case BootstrapRenderElement.Table:
						case BootstrapRenderElement.Text:
						case BootstrapRenderElement.Background:
						case BootstrapRenderElement.Badge:
							// The Link option produces a class only for buttons, e.g. Button with
							// Link gives "btn-link" while Badge with Link adds nothing.
							if(option != BootstrapRenderOption.Link || element == BootstrapRenderElement.Button) {
								RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[element] + RenderOptionClassSuffixes[option]);
								if(element == BootstrapRenderElement.Panel)
									RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[element] + "-inverse");
							}
							break;
					}
				}
				else {
					// Bootstrap 3 has no Secondary, Light or Dark context, so these fall back to
					// Default, e.g. Button with Dark gives "btn-default".
					switch(option) {
						case BootstrapRenderOption.Secondary:
						case BootstrapRenderOption.Light:
						case BootstrapRenderOption.Dark:
							option = BootstrapRenderOption.Default;
							break;
					}
					// Unlike the Bootstrap 4 branch, any element can take an option class here,
					// except that Link is still limited to buttons.
					if(option != BootstrapRenderOption.Link || element == BootstrapRenderElement.Button)
						RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[element] + RenderOptionClassSuffixes[option]);
				}
			}
		}
		/// <summary>
		/// Appends up to three classes: a context colour, a striped class and an animation class,
		/// each chosen by mode.
		/// </summary>
		public static void SetProgressBarRenderStyle(WebControl control, BootstrapProgressBarRenderOption option,
			bool striped, bool animated) {
			if(option != BootstrapProgressBarRenderOption.None) {
				// Bootstrap 4 colours the bar with the Background class plus suffix, such as
				// bg-success, while Bootstrap 3 joins the suffix to the ProgressBar class, such as
				// progress-bar-success.
				if(BootstrapMode >= BootstrapMode.Bootstrap4) {
					RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[BootstrapRenderElement.Background] +
						ProgressBarRenderOptionClassSuffixes[option]);
				}
				else {
					RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[BootstrapRenderElement.ProgressBar] +
						ProgressBarRenderOptionClassSuffixes[option]);
				}
			}
			// The striped class comes from the ProgressBar class in both modes, e.g.
			// "progress-bar-striped".
			if(striped)
				RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[BootstrapRenderElement.ProgressBar] + "-striped");
			if(animated) {
				// Bootstrap 4 animates with the "-animated" progress bar class; Bootstrap 3 uses
				// the Active state class instead.
				if(BootstrapMode >= BootstrapMode.Bootstrap4)
					RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[BootstrapRenderElement.ProgressBar] + "-animated");
				else
					RenderUtils.AppendDefaultDXClassName(control, RenderStateCssClasses[BootstrapRenderState.Active].ToString());
			}
		}
		/// <summary>
		/// Joins the Image base class with the option suffix; an option without an entry in
		/// ImageClassSuffixes throws.
		/// </summary>
		public static void SetImage(WebControl control, BootstrapImageOption option) {
			RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[BootstrapRenderElement.Image] + ImageClassSuffixes[option]);
		}
		/// <summary>
		/// Emits a grid column class only for spans from 1 to 12; any other span, including 0 or
		/// negative, appends nothing.
		/// </summary>
		public static void SetColumnElement(WebControl control, BootstrapGridSizing sizing, int colSpan) {
			// Example: Medium with 6 gives "col-md-6", and ExtraSmall with 6 gives "col-xs-6" in
			// Bootstrap 3 but "col-6" in Bootstrap 4.
			if(1 <= colSpan && colSpan <= 12)
				RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[BootstrapRenderElement.Column] + GridSizingClassSuffixes[sizing] + "-" + colSpan);
		}
		/// <summary>
		/// Appends the state's whole class; states whose name is empty for the current mode, such
		/// as HasError in Bootstrap 4, contribute only that empty name.
		/// </summary>
		public static void SetRenderState(WebControl control, BootstrapRenderState state) {
			RenderUtils.AppendDefaultDXClassName(control, RenderStateCssClasses[state].ToString());
		}
		/// <summary>
		/// Joins the Position class with a placement suffix, e.g. Sticky appends "-sticky" to it.
		/// </summary>
		public static void SetPosition(WebControl control, BootstrapPosition position) {
			RenderUtils.AppendDefaultDXClassName(control, RenderElementCssClasses[BootstrapRenderElement.Position] + PositionClassSuffixes[position]);
		}
		/// <summary>
		/// Writes literal alignment classes rather than reading the element table; NotSet and any
		/// other value append nothing.
		/// </summary>
		public static void SetTextAlign(WebControl control, HorizontalAlign align) {
			switch(align) {
				case HorizontalAlign.Left:
					RenderUtils.AppendDefaultDXClassName(control, "text-left");
					break;
				case HorizontalAlign.Center:
					RenderUtils.AppendDefaultDXClassName(control, "text-center");
					break;
				case HorizontalAlign.Right:
					RenderUtils.AppendDefaultDXClassName(control, "text-right");
					break;
				case HorizontalAlign.Justify:
					RenderUtils.AppendDefaultDXClassName(control, "text-justify");
					break;
			}
		}
		public static void SetClearFix(WebControl control) {
			RenderUtils.AppendDefaultDXClassName(control, "clearfix");
		}
		/// <summary>
		/// Produces a bare span with no icon class and no aria attribute.
		/// </summary>
		public static WebControl CreateIconControl() {
			return CreateIconControl(string.Empty, false);
		}
		/// <summary>
		/// Creates a span and decorates it through PrepareIconControl; the span has no children, so
		/// the icon class lands on the span itself.
		/// </summary>
		public static WebControl CreateIconControl(string iconCssClass, bool IsAccessibilityEnabled) {
			WebControl iconControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
			PrepareIconControl(iconControl, iconCssClass, IsAccessibilityEnabled);
			return iconControl;
		}
		public static WebControl CreateLinkIconControl() {
			return CreateLinkIconControl(string.Empty, false);
		}
		/// <summary>
		/// With accessibility on, the icon becomes a child span marked aria-hidden so the anchor
		/// keeps its own content; otherwise the icon class goes straight on the anchor.
		/// </summary>
		public static WebControl CreateLinkIconControl(string iconCssClass, bool IsAccessibilityEnabled) {
			WebControl linkControl = RenderUtils.CreateWebControl(HtmlTextWriterTag.A);
			if(IsAccessibilityEnabled)
				linkControl.Controls.Add(CreateIconControl(iconCssClass, true));
			else
				PrepareIconControl(linkControl, iconCssClass);
			// The "javascript:;" href makes the anchor render as a clickable link that does not
			// navigate.
			RenderUtils.SetStringAttribute(linkControl, "href", "javascript:;");
			return linkControl;
		}
		/// <summary>
		/// Decorates an icon control, and may redirect to a sole child so it works on anchors built
		/// by CreateLinkIconControl.
		/// </summary>
		public static void PrepareIconControl(WebControl control, string iconCssClass, bool isAccessibilityEnabled = false, bool isDesignMode = false) {
			// When the control wraps exactly one WebControl child, that child becomes the target,
			// so classes and attributes land on the inner icon span rather than its wrapper.
			if(control.Controls.Count == 1 && control.Controls[0] is WebControl)
				control = (WebControl)control.Controls[0];
			// A null or empty class adds no icon class and no design-mode background, but the
			// aria-hidden step below still runs.
			if(!string.IsNullOrEmpty(iconCssClass)) {
				RenderUtils.AppendDefaultDXClassName(control, iconCssClass);
				// In design mode the icon is drawn with an inline background pointing at the
				// embedded glyphicon image, resolved to a client URL for the control.
				if(isDesignMode) {
					string glyphiconUrl = ResourceManager.GetResourceUrl(control.Page, typeof(BootstrapRenderUtils), BootstrapRenderUtils.GlyphiconDesignModeImageResourceName);
					string background = string.Format("url('{0}') no-repeat left top", ResourceManager.ResolveClientUrl(control, glyphiconUrl));
					RenderUtils.SetStyleStringAttribute(control, "background", background);
				}
			}
			// Hides the decorative icon from screen readers when accessibility is on.
			if(isAccessibilityEnabled)
				RenderUtils.SetStringAttribute(control, "aria-hidden", "true");
		}
		/// <summary>
		/// A null element skips all Bootstrap classes and leaves a plain element; otherwise the
		/// element, option and sizing go through SetRenderElement.
		/// </summary>
		public static WebControl CreateButtonControl(HtmlTextWriterTag tag = HtmlTextWriterTag.Button,
			BootstrapRenderElement? element = BootstrapRenderElement.Button, BootstrapRenderOption option = BootstrapRenderOption.Default,
			BootstrapSizing sizing = BootstrapSizing.Normal) {
			WebControl control = RenderUtils.CreateWebControl(tag);
			if(element.HasValue)
				SetRenderElement(control, element.Value, option, sizing);
			// A button element defaults to type submit in HTML, so setting type="button" keeps it
			// from submitting the enclosing form.
			if(tag == HtmlTextWriterTag.Button)
				control.Attributes["type"] = "button";
			return control;
		}
		/// <summary>
		/// Shortcut that always renders the Button element class with the given option and sizing.
		/// </summary>
		public static WebControl CreateButtonControl(HtmlTextWriterTag tag = HtmlTextWriterTag.Button, BootstrapRenderOption option = BootstrapRenderOption.Default, BootstrapSizing sizing = BootstrapSizing.Normal) {
			return CreateButtonControl(tag, BootstrapRenderElement.Button, option, sizing);
		}
		/// <summary>
		/// Renders a button with the Button class and the Link option, i.e. "btn" plus "btn-link".
		/// </summary>
		public static WebControl CreateLinkButtonControl() {
			return CreateButtonControl(HtmlTextWriterTag.Button, BootstrapRenderElement.Button, BootstrapRenderOption.Link);
		}
		public static WebControl CreateDefaultButtonControl() {
			return CreateButtonControl(HtmlTextWriterTag.Button, BootstrapRenderElement.Button, BootstrapRenderOption.Default);
		}
		/// <summary>
		/// Passing null selects the overload with a nullable element, giving a button element with
		/// type="button" and no Bootstrap classes.
		/// </summary>
		public static WebControl CreateNativeButtonControl() {
			return CreateButtonControl(HtmlTextWriterTag.Button, null);
		}
		/// <summary>
		/// Adds a "loadingPanel" hashtable holding only the settings that differ from their
		/// defaults, so an all-default configuration produces an empty table.
		/// </summary>
		public static void CreateLoadingPanelProperties(IDictionary properties, SettingsLoadingPanel settingsLoadingPanel, bool fadeBackground) {
			Hashtable loadingPanel = new Hashtable();
			// Compared with the default text as an encoded literal; only a different text is sent.
			if(settingsLoadingPanel.Text != "Loading&hellip;")
				loadingPanel.Add("text", settingsLoadingPanel.Text);
			// When the image is hidden, neither its position nor its icon class is sent.
			if(!settingsLoadingPanel.ShowImage)
				loadingPanel.Add("showImage", false);
			else {
				// Left is treated as the default position and is omitted.
				if(settingsLoadingPanel.ImagePosition != ImagePosition.Left)
					loadingPanel.Add("imagePosition", settingsLoadingPanel.ImagePosition);
				// Without the embedded icon set, the loading image is named by the Refresh icon's
				// CSS class instead.
				if(BootstrapIconSet != BootstrapIconSet.Embedded)
					loadingPanel.Add("imageCssClass", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Refresh));
			}
			if(!fadeBackground)
				loadingPanel.Add("fade", false);
			// The key is added with IDictionary.Add, so the properties dictionary must not already
			// hold "loadingPanel".
			properties.Add("loadingPanel", loadingPanel);
		}
		/// <summary>
		/// Always adds an "overlay" table, empty when no CSS class is given, so the key is present
		/// either way.
		/// </summary>
		public static void CreateOverlayProperties(IDictionary properties, string cssClass) {
			Hashtable overlay = new Hashtable();
			if(!string.IsNullOrEmpty(cssClass))
				overlay.Add("cssClass", cssClass);
			properties.Add("overlay", overlay);
		}
		/// <summary>
		/// Rewrites class selectors in embedded stylesheet text so element classes whose default
		/// name differs from their rendered name point at the rendered one; other resources pass
		/// through unchanged.
		/// </summary>
		static string ParseBootstrapModeDependantCssSelectors(string resourceName, string content) {
			// Only resources in the Css folder with a .css extension are rewritten, which includes
			// the design-mode sheets.
			if(resourceName.StartsWith(CssResourcePath) && resourceName.EndsWith(".css")) {
				foreach(var elementCssClass in RenderElementCssClasses.Values) {
					// Entries with an empty default class, or whose default already equals the
					// rendered name, are skipped because there is nothing to replace.
					if(!string.IsNullOrEmpty(elementCssClass.DefaultCssClass) && !elementCssClass.DefaultCssClass.Equals(elementCssClass.ToString())) {
						// Matches the class only after whitespace and before whitespace, a colon
						// or a dot, e.g. " .panel:hover" matches while " .panel-heading" does not,
						// so longer class names sharing the stem are left alone.
						Regex regex = new Regex(@"\s\." + elementCssClass.DefaultCssClass + @"(\s|:|\.)", RegexOptions.Singleline);
						// The replacement runs inside each match, so only the class name changes
						// and the surrounding whitespace and following character are kept.
						content = regex.Replace(content, (Match match) => match.Value.Replace(elementCssClass.DefaultCssClass, elementCssClass.ToString()));
					}
				}
			}
			return content;
		}
		/// <summary>
		/// Builds the client-side class name by inserting "Client" after "Bootstrap", e.g. a
		/// control type named BootstrapButton gives "dx.BootstrapClientButton"; every occurrence of
		/// "Bootstrap" in the type name is replaced.
		/// </summary>
		public static string GetClientObjectClassName<TControl>() where TControl: WebControl {
			return "dx." + typeof(TControl).Name.Replace("Bootstrap", "BootstrapClient");
		}
	}
}
