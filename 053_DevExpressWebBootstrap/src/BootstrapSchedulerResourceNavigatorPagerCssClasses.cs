/*
 * Holds the CSS class names for the scheduler resource navigator pager: the pager root, its
 * buttons, a combo box with its items and list, and eight navigation icons. Each property maps to
 * a private string key in the inherited store, and PopulateCssClassesList registers all thirteen
 * keys. PopulateDefaultCssClasses seeds the root and the eight icons, which leaves Button and the
 * three combo box keys without defaults. The Get…ForRender methods give render code one resolved
 * class per part: icons go through GetIconCssClassForRender and the other parts through
 * GetCssClassForRender.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Collections.Generic;
	using System.ComponentModel;
	using DevExpress.Web.Bootstrap.Internal;

	public class BootstrapSchedulerResourceNavigatorPagerCssClasses : BootstrapCssClasses {
		/// <summary>
		/// This is the root default, seeded under PagerKey.
		/// </summary>
		private const string SchedulerResourceNavigatorPagerSystemCssClass = "dxbs-sc-rnp";
		/// <summary>
		/// PagerKey backs both the Control property and GetControlCssClassForRender, so both use
		/// the same slot.
		/// </summary>
		private const string PagerKey = "Pager";
		private const string ButtonKey = "Button";
		private const string ComboBoxKey = "ComboBox";
		private const string ComboBoxItemKey = "ComboBoxItem";
		private const string ComboBoxListKey = "ComboBoxList";
		/// <summary>
		/// Each Icon key gets a glyph default and is resolved through GetIconCssClassForRender.
		/// </summary>
		private const string IconFirstKey = "IconFirst";
		private const string IconLastKey = "IconLast";
		private const string IconNextKey = "IconNext";
		private const string IconNextPageKey = "IconNextPage";
		private const string IconPrevKey = "IconPrev";
		private const string IconPrevPageKey = "IconPrevPage";
		private const string IconDecreaseKey = "IconDecrease";
		private const string IconIncreaseKey = "IconIncrease";

		/// <summary>
		/// The control goes straight to the base constructor; apart from its key constants, this
		/// class declares no fields.
		/// </summary>
		public BootstrapSchedulerResourceNavigatorPagerCssClasses(ASPxWebControl control) : base(control) { }

		/// <summary>
		/// Control is moved from the inherited key to PagerKey, the same slot that holds the
		/// dxbs-sc-rnp default.
		/// </summary>
		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public override string Control {
			get { return GetCssClass(PagerKey); }
			set { SetCssClass(PagerKey, value); }
		}

		/// <summary>
		/// PopulateDefaultCssClasses gives Button and the three combo box properties no entry.
		/// </summary>
		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string Button {
			get { return GetCssClass(ButtonKey); }
			set { SetCssClass(ButtonKey, value); }
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string ComboBox {
			get { return GetCssClass(ComboBoxKey); }
			set { SetCssClass(ComboBoxKey, value); }
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string ComboBoxItem {
			get { return GetCssClass(ComboBoxItemKey); }
			set { SetCssClass(ComboBoxItemKey, value); }
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string ComboBoxList {
			get { return GetCssClass(ComboBoxListKey); }
			set { SetCssClass(ComboBoxListKey, value); }
		}

		/// <summary>
		/// The eight icon properties form pairs: first and last, previous and next item, previous
		/// and next page, and decrease and increase. Their defaults are assigned in
		/// PopulateDefaultCssClasses.
		/// </summary>
		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string IconFirst {
			get { return GetCssClass(IconFirstKey); }
			set { SetCssClass(IconFirstKey, value); }
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string IconLast {
			get { return GetCssClass(IconLastKey); }
			set { SetCssClass(IconLastKey, value); }
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string IconNext {
			get { return GetCssClass(IconNextKey); }
			set { SetCssClass(IconNextKey, value); }
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string IconNextPage {
			get { return GetCssClass(IconNextPageKey); }
			set { SetCssClass(IconNextPageKey, value); }
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string IconPrev {
			get { return GetCssClass(IconPrevKey); }
			set { SetCssClass(IconPrevKey, value); }
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string IconPrevPage {
			get { return GetCssClass(IconPrevPageKey); }
			set { SetCssClass(IconPrevPageKey, value); }
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string IconDecrease {
			get { return GetCssClass(IconDecreaseKey); }
			set { SetCssClass(IconDecreaseKey, value); }
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string IconIncrease {
			get { return GetCssClass(IconIncreaseKey); }
			set { SetCssClass(IconIncreaseKey, value); }
		}

		/// <summary>
		/// Each Add throws on a key already in the dictionary, so none of these nine keys may also
		/// be seeded by the base class.
		/// </summary>
		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			cssClasses.Add(PagerKey, SchedulerResourceNavigatorPagerSystemCssClass);
			// First and last map to the fast backward and fast forward glyphs. The one-step arrows
			// use the left and right triangles, the page steps use backward and forward, and
			// decrease and increase use minus and plus.
			cssClasses.Add(IconFirstKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.FastBackward));
			cssClasses.Add(IconLastKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.FastForward));
			cssClasses.Add(IconNextKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.TriangleRight));
			cssClasses.Add(IconNextPageKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Forward));
			cssClasses.Add(IconPrevKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.TriangleLeft));
			cssClasses.Add(IconPrevPageKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Backward));
			cssClasses.Add(IconDecreaseKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Minus));
			cssClasses.Add(IconIncreaseKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Plus));
		}

		/// <summary>
		/// Keys are appended after the base keys in their declaration order, with PagerKey first; a
		/// List accepts duplicates, so nothing here rejects a key the base already listed.
		/// </summary>
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string>() { PagerKey, ButtonKey, ComboBoxKey, ComboBoxItemKey, ComboBoxListKey, IconFirstKey,
				IconLastKey, IconNextKey, IconNextPageKey, IconPrevKey, IconPrevPageKey, IconDecreaseKey, IconIncreaseKey });
		}

		/// <summary>
		/// The root uses the overload with two flags, both set, unlike the one-argument calls used
		/// for the pager's inner parts.
		/// </summary>
		protected internal override string GetControlCssClassForRender() {
			return GetCssClassForRender(PagerKey, true, true);
		}

		/// <summary>
		/// Each non-icon part resolves its own key with the one-argument overload; for example, the
		/// combo box list uses ComboBoxListKey, which has no default seeded here.
		/// </summary>
		protected internal string GetButtonCssClassForRender() {
			return GetCssClassForRender(ButtonKey);
		}

		protected internal string GetComboBoxCssClassForRender() {
			return GetCssClassForRender(ComboBoxKey);
		}

		protected internal string GetComboBoxItemCssClassForRender() {
			return GetCssClassForRender(ComboBoxItemKey);
		}

		protected internal string GetComboBoxListCssClassForRender() {
			return GetCssClassForRender(ComboBoxListKey);
		}

		/// <summary>
		/// Each icon getter passes its key, whose glyph default is seeded above, to
		/// GetIconCssClassForRender rather than to the plain render helper.
		/// </summary>
		protected internal string GetIconFirstCssClassForRender() {
			return GetIconCssClassForRender(IconFirstKey);
		}

		protected internal string GetIconLastCssClassForRender() {
			return GetIconCssClassForRender(IconLastKey);
		}

		protected internal string GetIconNextCssClassForRender() {
			return GetIconCssClassForRender(IconNextKey);
		}

		protected internal string GetIconNextPageCssClassForRender() {
			return GetIconCssClassForRender(IconNextPageKey);
		}

		protected internal string GetIconPrevCssClassForRender() {
			return GetIconCssClassForRender(IconPrevKey);
		}

		protected internal string GetIconPrevPageCssClassForRender() {
			return GetIconCssClassForRender(IconPrevPageKey);
		}

		protected internal string GetIconDecreaseCssClassForRender() {
			return GetIconCssClassForRender(IconDecreaseKey);
		}

		/// <summary>
		/// Increase is the last of the eight icon getters and uses IconIncreaseKey, whose default
		/// comes from the Plus glyph.
		/// </summary>
		protected internal string GetIconIncreaseCssClassForRender() {
			return GetIconCssClassForRender(IconIncreaseKey);
		}
	}
}
