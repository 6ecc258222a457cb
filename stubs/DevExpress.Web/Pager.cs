// Stand-in for the outside web-controls library: the pager's button and page-size settings that 053's Bootstrap pager uses.
namespace DevExpress.Web {
	using System;
	using System.Web.UI.WebControls;

	/// <summary>Where the pager draws a button, and where its page-size item stands.</summary>
	public enum PagerButtonPosition { Inside, Left, Right }
	public enum PagerPageSizePosition { Left, Right }

	/// <summary>
	/// One pager button (all, first, previous, next, last): shown or not, its text (the default text unless one is set)
	/// and its image.
	/// </summary>
	public partial class PagerButtonProperties : PropertiesBase {
		readonly bool defaultVisible;
		ImagePropertiesEx image;
		public PagerButtonProperties() { }
		public PagerButtonProperties(IPropertiesOwner owner) : base(owner) { }
		public PagerButtonProperties(IPropertiesOwner owner, bool defaultVisible, string defaultText) : base(owner) {
			this.defaultVisible = defaultVisible;
			DefaultText = defaultText ?? string.Empty;
		}
		protected string DefaultText { get; private set; }
		public virtual bool Visible { get { return GetBoolProperty("Visible", defaultVisible); } set { SetBoolProperty("Visible", defaultVisible, value); Changed(); } }
		public virtual string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); Changed(); } }
		public virtual bool ShowDefaultText { get { return GetBoolProperty("ShowDefaultText", true); } set { SetBoolProperty("ShowDefaultText", true, value); Changed(); } }
		public virtual ImagePropertiesEx Image { get { return image ?? (image = new ImagePropertiesEx()); } }
		public virtual ImagePosition ImagePosition { get { return GetEnumProperty("ImagePosition", ImagePosition.Left); } set { SetEnumProperty("ImagePosition", ImagePosition.Left, value); Changed(); } }
		/// <summary>The text drawn: the one set, else the default text when ShowDefaultText is on.</summary>
		public string GetText() {
			if(!string.IsNullOrEmpty(Text)) return Text;
			return ShowDefaultText ? (DefaultText ?? string.Empty) : string.Empty;
		}
		/// <summary>Whether the button leads nowhere on the given page (page index -1 = all records shown).</summary>
		public virtual bool IsDisabled(int pageIndex, int pageCount) { return false; }
	}
	public partial class AllButtonProperties : PagerButtonProperties {
		public AllButtonProperties() { }
		public AllButtonProperties(IPropertiesOwner owner) : base(owner) { }
		public AllButtonProperties(IPropertiesOwner owner, bool defaultVisible, string defaultText) : base(owner, defaultVisible, defaultText) { }
		public override bool IsDisabled(int pageIndex, int pageCount) { return pageIndex < 0; }
	}
	public partial class FirstButtonProperties : PagerButtonProperties {
		public FirstButtonProperties() { }
		public FirstButtonProperties(IPropertiesOwner owner) : base(owner) { }
		public FirstButtonProperties(IPropertiesOwner owner, bool defaultVisible, string defaultText) : base(owner, defaultVisible, defaultText) { }
		public override bool IsDisabled(int pageIndex, int pageCount) { return pageIndex <= 0; }
	}
	public partial class PrevButtonProperties : PagerButtonProperties {
		public PrevButtonProperties() { }
		public PrevButtonProperties(IPropertiesOwner owner) : base(owner) { }
		public PrevButtonProperties(IPropertiesOwner owner, bool defaultVisible, string defaultText) : base(owner, defaultVisible, defaultText) { }
		public override bool IsDisabled(int pageIndex, int pageCount) { return pageIndex <= 0; }
	}
	public partial class NextButtonProperties : PagerButtonProperties {
		public NextButtonProperties() { }
		public NextButtonProperties(IPropertiesOwner owner) : base(owner) { }
		public NextButtonProperties(IPropertiesOwner owner, bool defaultVisible, string defaultText) : base(owner, defaultVisible, defaultText) { }
		public override bool IsDisabled(int pageIndex, int pageCount) { return pageIndex < 0 || pageIndex >= pageCount - 1; }
	}
	public partial class LastButtonProperties : PagerButtonProperties {
		public LastButtonProperties() { }
		public LastButtonProperties(IPropertiesOwner owner) : base(owner) { }
		public LastButtonProperties(IPropertiesOwner owner, bool defaultVisible, string defaultText) : base(owner, defaultVisible, defaultText) { }
		public override bool IsDisabled(int pageIndex, int pageCount) { return pageIndex < 0 || pageIndex >= pageCount - 1; }
	}

	/// <summary>The pager's buttons and page-size item, each made once by the Create... member a derived pager can replace.</summary>
	public partial class PagerSettingsEx : IPropertiesOwner {
		public PagerSettingsEx() { }
		void IPropertiesOwner.Changed(PropertiesBase properties) { Changed(); }
		AllButtonProperties allButton;
		FirstButtonProperties firstPageButton;
		LastButtonProperties lastPageButton;
		NextButtonProperties nextPageButton;
		PrevButtonProperties prevPageButton;
		PageSizeItemSettings pageSizeItemSettings;
		public AllButtonProperties AllButton { get { return allButton ?? (allButton = CreateAllButtonProperties(this)); } }
		public FirstButtonProperties FirstPageButton { get { return firstPageButton ?? (firstPageButton = CreateFirstButtonProperties(this)); } }
		public LastButtonProperties LastPageButton { get { return lastPageButton ?? (lastPageButton = CreateLastButtonProperties(this)); } }
		public NextButtonProperties NextPageButton { get { return nextPageButton ?? (nextPageButton = CreateNextButtonProperties(this)); } }
		public PrevButtonProperties PrevPageButton { get { return prevPageButton ?? (prevPageButton = CreatePrevButtonProperties(this)); } }
		public PageSizeItemSettings PageSizeItemSettings { get { return pageSizeItemSettings ?? (pageSizeItemSettings = CreatePageSizeItemSettings(this)); } }
		/// <summary>The format of the current page's number, {0} being the number.</summary>
		public virtual string CurrentPageNumberFormat { get { return GetStringProperty("CurrentPageNumberFormat", "{0}"); } set { SetStringProperty("CurrentPageNumberFormat", "{0}", value); } }
		public virtual bool ShowDefaultImages { get { return GetBoolProperty("ShowDefaultImages", true); } set { SetBoolProperty("ShowDefaultImages", true, value); } }
		public virtual bool ShowSeparators { get { return GetBoolProperty("ShowSeparators", false); } set { SetBoolProperty("ShowSeparators", false, value); } }
	}

	public partial class PageSizeItemSettings {
		public string Caption { get { return GetStringProperty("Caption", string.Empty); } set { SetStringProperty("Caption", string.Empty, value); } }
		public PagerPageSizePosition Position { get { return GetEnumProperty("Position", PagerPageSizePosition.Right); } set { SetEnumProperty("Position", PagerPageSizePosition.Right, value); } }
	}

	/// <summary>The base of the image settings: where a derived kind keeps its sprite settings.</summary>
	public partial class ImagePropertiesBase : PropertiesBase {
		public ImagePropertiesBase() { }
		public ImagePropertiesBase(IPropertiesOwner owner) : base(owner) { }
		public ImageSpriteProperties SpritePropertiesInternal { get { return GetSpriteProperties(); } }
		protected virtual ImageSpriteProperties GetSpriteProperties() { return null; }
	}
	public partial class ImageProperties {
		protected override ImageSpriteProperties GetSpriteProperties() { return SpriteProperties; }
	}

	/// <summary>The pager's summary: where it stands and its text ({0} page, {1} page count, {2} item count).</summary>
	public class PagerSummaryProperties : PropertiesBase {
		public PagerSummaryProperties(IPropertiesOwner owner) : base(owner) { }
		public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); Changed(); } }
		public PagerButtonPosition Position { get { return GetEnumProperty("Position", PagerButtonPosition.Left); } set { SetEnumProperty("Position", PagerButtonPosition.Left, value); Changed(); } }
		public string Text { get { return GetStringProperty("Text", "Page {0} of {1} ({2} items)"); } set { SetStringProperty("Text", "Page {0} of {1} ({2} items)", value); Changed(); } }
		public string AllPagesText { get { return GetStringProperty("AllPagesText", "Pages: {0} - {1} ({2} items)"); } set { SetStringProperty("AllPagesText", "Pages: {0} - {1} ({2} items)", value); Changed(); } }
	}

	/// <summary>
	/// A pager: the page shown (-1 when every item is shown on one page), the page count that the item count and page
	/// size give, and the order in which a renderer gets its items.
	/// </summary>
	public partial class ASPxPagerBase {
		PagerSettingsEx settings;
		PagerSummaryProperties summary;
		public PagerSettingsEx Settings { get { return settings ?? (settings = CreatePagerSettings()); } }
		protected virtual PagerSettingsEx CreatePagerSettings() { return new PagerSettingsEx(this); }
		public PagerSummaryProperties Summary { get { return summary ?? (summary = new PagerSummaryProperties(this)); } }
		public PageSizeItemSettings PageSizeItemSettings { get { return Settings.PageSizeItemSettings; } }
		public int ItemCount { get { return GetIntProperty("ItemCount", 0); } set { SetIntProperty("ItemCount", 0, Math.Max(0, value)); } }
		public int ItemsPerPage { get { return GetIntProperty("ItemsPerPage", 10); } set { SetIntProperty("ItemsPerPage", 10, value); } }
		public int PageIndex {
			get { return GetIntProperty("PageIndex", 0); }
			set { SetIntProperty("PageIndex", 0, value < -1 ? -1 : value); }
		}
		/// <summary>The number of pages: one when every item is shown or the pager is empty.</summary>
		public int PageCount {
			get {
				if(PageIndex == -1 || ItemsPerPage <= 0) return 1;
				return Math.Max(1, (ItemCount + ItemsPerPage - 1) / ItemsPerPage);
			}
		}
		/// <summary>Whether the buttons are drawn as links to a page url, so that a crawler can follow them.</summary>
		public bool SeoFriendly { get { return GetBoolProperty("SeoFriendly", false); } set { SetBoolProperty("SeoFriendly", false, value); } }
		public bool IsSEOEnabled { get { return SeoFriendly; } }
		public bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
		public bool IsAccessibilityCompliantRender() { return AccessibilityCompliant; }
		public bool ClientVisible { get { return GetBoolProperty("ClientVisible", true); } set { SetBoolProperty("ClientVisible", true, value); } }
		public bool IsClientVisible() { return ClientVisible; }
		public int GetPageSize() { return ItemsPerPage; }
		public string GetPageSizeText() { return PageIndex == -1 ? Settings.AllButton.GetText() : GetPageSize().ToString(); }
		public string GetPageSizeBoxID() { return "PSB"; }
		public string GetPageSizePopupControlID() { return "PSP"; }
		public Unit GetPageSizeItemWidth() { return Unit.Empty; }
		/// <summary>The page-size menu: one item per page size of the settings, named and captioned by the size.</summary>
		public System.Collections.Generic.List<MenuItem> GetPageSizeMenuItems() {
			var items = new System.Collections.Generic.List<MenuItem>();
			foreach(string size in PageSizeItemSettings.Items) {
				var item = new MenuItem();
				item.Name = size;
				item.Text = size;
				items.Add(item);
			}
			return items;
		}
		/// <summary>The id a button posts back: "PB" and the button's kind (A all, F first, P previous, N next, L last).</summary>
		public string GetButtonID(PagerButtonProperties button) {
			if(button is AllButtonProperties) return "PBA";
			if(button is FirstButtonProperties) return "PBF";
			if(button is PrevButtonProperties) return "PBP";
			if(button is NextButtonProperties) return "PBN";
			if(button is LastButtonProperties) return "PBL";
			return "PB";
		}
		public string GetNumberButtonID(int pageIndex) { return "PN" + pageIndex; }
		/// <summary>The url of a page in SEO mode: the current request's path with the page number (1-based) in the query.</summary>
		public string GetButtonNavigateUrl(int pageIndex) {
			if(!IsSEOEnabled) return string.Empty;
			string path = Page != null && Page.Request != null ? Page.Request.Path : string.Empty;
			return path + "?" + ID + "=" + (pageIndex < 0 ? "all" : (pageIndex + 1).ToString());
		}
		public string GetPageNumberButtonText(bool isCurrentPage, int pageIndex) {
			string number = (pageIndex + 1).ToString();
			return isCurrentPage ? string.Format(Settings.CurrentPageNumberFormat, number) : number;
		}
		public string GetSummaryText() {
			if(PageIndex == -1) return string.Format(Summary.AllPagesText, 1, PageCount, ItemCount);
			return string.Format(Summary.Text, PageIndex + 1, PageCount, ItemCount);
		}
		/// <summary>
		/// Calls the renderer's callbacks in drawing order: page size and summary on their side, first and previous
		/// buttons, the numeric buttons around the current page (with an ellipsis where pages are skipped), next, last
		/// and all buttons. With rightToLeft the order of the buttons is reversed.
		/// </summary>
		public new bool IsEnabled() { return Enabled && base.IsEnabled; }
		public void CreateItemsHierarchy(bool rightToLeft, Action addSeparator, Action addSpacer, Action addSummary, Action addEllipsis,
				Action<PagerButtonProperties, ImagePropertiesBase, int> addButton, Action<int> addNumericButton, Action addPageSize) {
			var steps = new System.Collections.Generic.List<Action>();
			PagerSettingsEx s = Settings;
			int pageIndex = PageIndex, pageCount = PageCount;
			if(PageSizeItemSettings.Visible && PageSizeItemSettings.Position == PagerPageSizePosition.Left) addPageSize();
			if(Summary.Visible && Summary.Position == PagerButtonPosition.Left) addSummary();
			if(s.FirstPageButton.Visible) steps.Add(() => addButton(s.FirstPageButton, s.FirstPageButton.Image, 0));
			if(s.PrevPageButton.Visible) steps.Add(() => addButton(s.PrevPageButton, s.PrevPageButton.Image, Math.Max(0, pageIndex - 1)));
			if(Summary.Visible && Summary.Position == PagerButtonPosition.Inside) steps.Add(addSummary);
			else {
				int count = Math.Max(1, s.NumericButtonCount);
				int current = Math.Max(0, pageIndex);
				int first = Math.Max(0, Math.Min(current - count / 2, pageCount - count));
				int last = Math.Min(pageCount - 1, first + count - 1);
				if(first > 0) { steps.Add(() => addNumericButton(0)); if(first > 1) steps.Add(addEllipsis); }
				for(int i = first; i <= last; i++) { int page = i; steps.Add(() => addNumericButton(page)); }
				if(last < pageCount - 1) { if(last < pageCount - 2) steps.Add(addEllipsis); steps.Add(() => addNumericButton(pageCount - 1)); }
			}
			if(s.NextPageButton.Visible) steps.Add(() => addButton(s.NextPageButton, s.NextPageButton.Image, Math.Min(pageCount - 1, pageIndex + 1)));
			if(s.LastPageButton.Visible) steps.Add(() => addButton(s.LastPageButton, s.LastPageButton.Image, pageCount - 1));
			if(s.AllButton.Visible) steps.Add(() => addButton(s.AllButton, s.AllButton.Image, -1));
			if(rightToLeft) steps.Reverse();
			for(int i = 0; i < steps.Count; i++) {
				if(i > 0 && s.ShowSeparators) addSeparator();
				steps[i]();
			}
			if(Summary.Visible && Summary.Position == PagerButtonPosition.Right) { addSpacer(); addSummary(); }
			if(PageSizeItemSettings.Visible && PageSizeItemSettings.Position == PagerPageSizePosition.Right) addPageSize();
		}
	}
}
