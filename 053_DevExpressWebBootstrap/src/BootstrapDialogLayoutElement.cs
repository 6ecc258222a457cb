/*
 * Defines the base for dialog layout items stored in a collection. Each item keeps per-breakpoint
 * column spans and a decoration object, and both are created in the constructor. Child collections
 * are built lazily through GetCollection, which caches each one and makes this element its owner.
 * Assign copies the spans and the decoration, and derived types add their own members on top. The
 * IDialogLayoutElement members expose the same two objects through the interface.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Linq;
using System.Linq.Expressions;
using System.Web;
using System.Web.UI;
using System.Web.UI.HtmlControls;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal.LayoutBuilder;


namespace DevExpress.Web.Bootstrap {
	public abstract class BootstrapDialogLayoutElement : CollectionItem, IDialogLayoutElement {
		/// <summary>
		/// The "as" cast gives null when the owning collection does not implement
		/// IDialogElementContainer, and also when the item is in no collection.
		/// </summary>
		protected IDialogElementContainer Container { get { return Collection as IDialogElementContainer; } }
		protected BootstrapDialogLayoutSettings Settings { 
			get {
				// An item not yet added to a collection has no settings. Child collections created
				// at that moment receive null.
				if(Collection == null) return null;
				// The explicit cast throws InvalidCastException if the owning collection does not
				// implement IBootstrapDialogLayoutElementCollection.
				return ((IBootstrapDialogLayoutElementCollection)Collection).GetSettings(); 
			} 
		}
		protected internal BootstrapDialogLayoutItemColSpanInfo ColSpanInfo { get; private set; }
		/// <summary>
		/// Set once, by the constructor, from the virtual factory below. Derived types narrow it
		/// with casting getters that depend on their factory override.
		/// </summary>
		protected virtual BootstrapDialogLayoutElementDecoration ElementDecoration { get; private set; }

		/// <summary>
		/// Maps a key taken from a getter expression to the collection that getter created, so each
		/// collection is built once per element.
		/// </summary>
		Hashtable createdCollections = new Hashtable();

		public BootstrapDialogLayoutElement() {
			// A virtual call in a constructor runs the most-derived override before any derived
			// constructor body, so overrides must not read derived instance fields.
			ElementDecoration = CreateElementDecoration();
			ColSpanInfo = new BootstrapDialogLayoutItemColSpanInfo();
		}
		protected virtual BootstrapDialogLayoutElementDecoration CreateElementDecoration() {
			return new BootstrapDialogLayoutElementDecoration();
		}
		/// <summary>
		/// The five span properties and BeginRow all store into ColSpanInfo, so Assign copies them
		/// together in one call.
		/// </summary>
		[
		Localizable(false),
		AutoFormatEnable,
		MergableProperty(false),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.Attribute),
		]
		public virtual int ColSpanLg { get { return ColSpanInfo.ColSpanLg; } set { ColSpanInfo.ColSpanLg = value; } }
		[
		Localizable(false),
		AutoFormatEnable,
		MergableProperty(false),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.Attribute),
		]
		public virtual int ColSpanMd { get { return ColSpanInfo.ColSpanMd; } set { ColSpanInfo.ColSpanMd = value; } }
		[
		Localizable(false),
		AutoFormatEnable,
		MergableProperty(false),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.Attribute),
		]
		public virtual int ColSpanSm { get { return ColSpanInfo.ColSpanSm; } set { ColSpanInfo.ColSpanSm = value; } }
		[ 
		Localizable(false),
		AutoFormatEnable,
		MergableProperty(false),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.Attribute),
		]
		public virtual int ColSpanXl { get { return ColSpanInfo.ColSpanXl; } set { ColSpanInfo.ColSpanXl = value; } }
		[
		Localizable(false),
		AutoFormatEnable,
		MergableProperty(false),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.Attribute),
		]
		public virtual int ColSpanXs { get { return ColSpanInfo.ColSpanXs; } set { ColSpanInfo.ColSpanXs = value; } }
		[
		Localizable(false),
		AutoFormatEnable,
		MergableProperty(false),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.Attribute),
		]
		public virtual bool BeginRow { get { return ColSpanInfo.BeginRow; } set { ColSpanInfo.BeginRow = value; } }
		/// <summary>
		/// The cache key is the text after the last dot of the getter body's string form. Two
		/// getters whose bodies end in the same text share one cached collection. The getter is
		/// compiled and invoked only on the first request for a key, and later calls return the
		/// cached instance.
		/// </summary>
		protected TCollection GetCollection<TCollection>(Expression<Func<TCollection>> getter) where TCollection : Collection, IBootstrapDialogLayoutElementCollection {
			string previousName = getter.Body.ToString().Split('.').Last(); ;
			if(!createdCollections.ContainsKey(previousName)) {
				TCollection temp = getter.Compile().Invoke();
				((IBootstrapDialogLayoutElementCollection)temp).SetOwner(this as IDialogElementContainer);
				createdCollections.Add(previousName, temp);
			}
			return (TCollection)createdCollections[previousName];
		}
		/// <summary>
		/// A source that is not a BootstrapDialogLayoutElement gets only the base copy. Cached
		/// child collections are not copied here, because derived Assign overrides copy their own
		/// collections.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var sourceLayoutElement = source as BootstrapDialogLayoutElement;
			if(sourceLayoutElement == null) return;
			ColSpanInfo.Assign(sourceLayoutElement.ColSpanInfo);
			ElementDecoration.Assign(sourceLayoutElement.ElementDecoration);
		}
		IDialogLayoutElementDecoration IDialogLayoutElement.Decoration {
			get { return ElementDecoration; }
		}
		ILayoutItemColSpanInfo IDialogLayoutElement.ColSpan {
			get { return ColSpanInfo; }
		}
	}
}
