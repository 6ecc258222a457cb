/*
 * Holds the items of a Bootstrap accordion group. It shadows the base nav bar item collection with
 * members typed as BootstrapAccordionItem. Each member forwards to a base or generic helper and
 * casts or types the result, so callers never cast.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel.Design;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapAccordionItemCollection : NavBarItemCollection {

		public BootstrapAccordionItemCollection() : base() { }
		public BootstrapAccordionItemCollection(NavBarGroup group) : base(group) { }

		public new BootstrapAccordionItem this[int index] {
			// Goes through the IList indexer; the getter throws if the item at that index is not a
			// BootstrapAccordionItem.
			get { return (BootstrapAccordionItem)((IList)this)[index]; }
			set { ((IList)this)[index] = value; }
		}

		public new BootstrapAccordionItem Add() {
			// Adds a default item through AddInternal and returns the added item cast back.
			return (BootstrapAccordionItem)AddInternal(new BootstrapAccordionItem());
		}
		public new BootstrapAccordionItem Add(string text) {
			// The shorter Add overloads fill missing arguments with empty strings and all end in
			// the five-argument overload.
			return Add(text, "", "", "", "");
		}
		public new BootstrapAccordionItem Add(string text, string name) {
			return Add(text, name, "", "", "");
		}
		public BootstrapAccordionItem Add(string text, string name, string iconCssClass) {
			return Add(text, name, iconCssClass, "", "");
		}
		public BootstrapAccordionItem Add(string text, string name, string iconCssClass, string navigateUrl) {
			return Add(text, name, iconCssClass, navigateUrl, "");
		}
		public new BootstrapAccordionItem Add(string text, string name, string iconCssClass, string navigateUrl, string target) {
			return (BootstrapAccordionItem)AddInternal(new BootstrapAccordionItem(text, name, iconCssClass, navigateUrl, target));
		}
		public new BootstrapAccordionItem FindByName(string name) {
			// Finds the index of the name, then fetches the item at that index.
			return (BootstrapAccordionItem)FindByIndex(IndexOfName(name));
		}
		public new BootstrapAccordionItem FindByText(string text) {
			return (BootstrapAccordionItem)FindByIndex(IndexOfText(text));
		}
		public void AddRange(IEnumerable<BootstrapAccordionItem> items) {
			AddRange<BootstrapAccordionItem>(items);			
		}
		public int IndexOf(Predicate<BootstrapAccordionItem> match) {
			return IndexOf<BootstrapAccordionItem>(match);
		}
		public new BootstrapAccordionItem Find(Predicate<BootstrapAccordionItem> match) {
			return Find<BootstrapAccordionItem>(match);
		}
		public new IEnumerable<BootstrapAccordionItem> FindAll(Predicate<BootstrapAccordionItem> match) {
			return FindAll<BootstrapAccordionItem>(match);
		}
		public void RemoveAll(Predicate<BootstrapAccordionItem> match) {
			RemoveAll<BootstrapAccordionItem>(match);
		}
		/// <summary>
		/// Returns this collection so calls can be chained.
		/// </summary>
		public BootstrapAccordionItemCollection ForEach(Action<BootstrapAccordionItem> action) {
			ForEach<BootstrapAccordionItem>(action);
			return this;
		}
		public List<TOutput> ConvertAll<TOutput>(Converter<BootstrapAccordionItem, TOutput> converter) {
			// Forwards with the output type first and the item type second, the order the base
			// helper takes.
			return ConvertAll<TOutput, BootstrapAccordionItem>(converter);
		}
		public new BootstrapAccordionItem GetVisibleItem(int index) {
			// Uses as, so a visible item of another type yields null rather than throwing.
			return base.GetVisibleItem(index) as BootstrapAccordionItem;
		}
	}
}
