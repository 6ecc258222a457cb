/*
 * Adapts a non-generic web collection into a typed list of chart series by routing the typed
 * members through its IList implementation. It also derives per-series CSS class lists for
 * rendering.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.Linq;
	using System.Web.UI;
	using DevExpress.Web;
	using DevExpress.Web.Internal;

	public class BootstrapChartSeriesCollectionBase : Collection, System.Collections.Generic.IList<BootstrapChartCommonSeriesBase>, ICollection<BootstrapChartCommonSeriesBase>, IEnumerable<BootstrapChartCommonSeriesBase> {
		public BootstrapChartSeriesCollectionBase()
			: base() {
		}
		public BootstrapChartSeriesCollectionBase(IWebControlObject webControlObject)
			: base(webControlObject) {
		}
		/// <summary>
		/// Exposes this object as IList so the typed members below reuse the base collection's
		/// non-generic list operations.
		/// </summary>
		protected IList List { get { return this; } }
		/// <summary>
		/// Returns null when no series has the name; the match is exact, through IndexOfName.
		/// </summary>
		public BootstrapChartCommonSeriesBase this[string seriesName] {
			get { return FindByName(seriesName); }
		}
		/// <summary>
		/// The getter yields null if the stored item is not a series, because of the as cast.
		/// </summary>
		public BootstrapChartCommonSeriesBase this[int index] { get { return List[index] as BootstrapChartCommonSeriesBase; } set { List[index] = value; } }
		public int IndexOf(BootstrapChartCommonSeriesBase series) { return List.IndexOf(series); }
		public void Insert(int index, BootstrapChartCommonSeriesBase series) { List.Insert(index, series); }
		bool ICollection<BootstrapChartCommonSeriesBase>.IsReadOnly { get { return List.IsReadOnly; } }
		public void Add(BootstrapChartCommonSeriesBase series) { List.Add(series); }
		public bool Contains(BootstrapChartCommonSeriesBase item) { return List.Contains(item); }
		/// <summary>
		/// Checks membership first, so a missing item returns false instead of reaching the list
		/// removal.
		/// </summary>
		public bool Remove(BootstrapChartCommonSeriesBase item) {
			if(CollectionItems.Contains(item)) {
				List.Remove(item);
				return true;
			}
			return false;
		}
		public void CopyTo(BootstrapChartCommonSeriesBase[] array, int index) { base.CopyTo(array, index); }
		IEnumerator<BootstrapChartCommonSeriesBase> IEnumerable<BootstrapChartCommonSeriesBase>.GetEnumerator() {
			foreach(BootstrapChartCommonSeriesBase i in CollectionItems)
				yield return (BootstrapChartCommonSeriesBase)i;
		}
		/// <summary>
		/// Brackets the additions in BeginUpdate and EndUpdate; the finally block makes EndUpdate
		/// run even if an add throws partway.
		/// </summary>
		public void AddRange(params BootstrapChartCommonSeriesBase[] series) {
			BeginUpdate();
			try {
				foreach(BootstrapChartCommonSeriesBase s in series)
					List.Add(s);
			} finally {
				EndUpdate();
			}
		}
		public override string ToString() {
			return string.Empty;
		}
		protected internal List<string> GetCustomizedCssClasses() {
			if(this.Any(s => !string.IsNullOrEmpty(s.CssClass))) {
				return this.Select(s => s.CssClass).ToList();
			}
			return new List<string>();
		}
		/// <summary>
		/// Yields one class per series: the series' own label class when set, otherwise the common
		/// one. With series label classes "x" and "" and common "c", the result is [x, c]. With no
		/// series label classes it is [c, c]. If the common class is empty too, the list is empty.
		/// </summary>
		protected internal List<string> CombineLabelCssClasses (string commonSettingsLableCssClass, Func<BootstrapChartSeriesLabelSettings, string> getSerieLabelCssClass) {
			List<String> result = new List<string>();
			if(this.Any(s => !string.IsNullOrEmpty(getSerieLabelCssClass(s.Label)))) {
				result = this.Select(s => string.IsNullOrEmpty(getSerieLabelCssClass(s.Label)) ? commonSettingsLableCssClass : getSerieLabelCssClass(s.Label)).ToList();
			}
			else if(!string.IsNullOrEmpty(commonSettingsLableCssClass)) {
				result = this.Select(s => commonSettingsLableCssClass).ToList();
			}
			return result;
		}
		protected override Type GetKnownType() {
			return typeof(BootstrapChartCommonSeriesBase);
		}
		protected BootstrapChartCommonSeriesBase FindByName(string name) {
			int index = IndexOfName(name);
			return (index == -1) ? null : this[index];
		}
		protected int IndexOfName(string name) {
			for(int i = 0; i < Count; i++) {
				if(this[i].Name == name) return i;
			}
			return -1;
		}
	}
}
