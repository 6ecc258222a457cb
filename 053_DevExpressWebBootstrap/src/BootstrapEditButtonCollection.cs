/*
 * Holds an editor's buttons as BootstrapEditButton items, adding typed overloads for indexing,
 * adding, finding and locating them on top of the base collection.
 */
using System;
using System.Drawing.Design;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapEditButtonCollection : EditButtonCollection {
		public BootstrapEditButtonCollection() { }
		public BootstrapEditButtonCollection(IWebControlObject control) : base(control) { }

		public new BootstrapEditButton this[int index] {
			get {
				// The as cast returns null, rather than throwing, when the item at index is not a
				// BootstrapEditButton.
				return GetItem(index) as BootstrapEditButton;
			}
		}

		public void Add(BootstrapEditButton item) {
			// When there is an owner, the button's AccessibilityCompliant flag is copied from the
			// owner's skin before insertion. The parameterless Add below calls base.Add directly
			// and skips this step.
			if(Owner != null)
				item.AccessibilityCompliant = ((ISkinOwner)Owner).IsAccessibilityCompliant();
			base.Add(item);
		}
		new public BootstrapEditButton Add() {
			BootstrapEditButton editbutton = new BootstrapEditButton();
			base.Add(editbutton);
			return editbutton;
		}
		new public void Add(string text) {
			Add(new BootstrapEditButton(text));
		}
		new public BootstrapEditButton FindByText(string text) {
			int index = base.IndexOfText(text);
			// An index of -1 from IndexOfText yields null instead of indexing the collection.
			if(index == -1) return null;
			return this[index];
		}
		new public int IndexOf(BootstrapEditButton item) {
			return base.IndexOf(item);
		}
		protected override Type GetKnownType() {
			return typeof(BootstrapEditButton);
		}
	}
}
