/*
 * Typed style for TreeListControl that adds the View property and two routed events to the data
 * control base style. View is exposed both as a typed TreeListView and as a markup-extension
 * source. The events forward subscriptions to AddHandler and RemoveHandler with the control's
 * routed event identifiers.
 */
using System;
using System.Windows.Markup;
using DevExpress.Data;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListControlStyle : GridDataControlBaseStyle {
		protected override Type GetTargetType() {
			return typeof(TreeListControl);
		}
		/// <summary>
		/// The Category attribute groups this member under View in property grids that honour
		/// System.ComponentModel categories.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListControl), "View"), System.ComponentModel.Category("View")]
		public TreeListView View {
			get { return GetValue<TreeListView>(TreeListControl.ViewProperty, typeof(TreeListControl)); }
			set { SetValue(TreeListControl.ViewProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TreeListControl), "View"), System.ComponentModel.Category("View")]
		public MarkupExtension View_Source {
			get { return GetSource_(TreeListControl.ViewProperty); }
			set { SetSource(TreeListControl.ViewProperty, value); }
		}
		/// <summary>
		/// The event has no backing delegate field. Its add and remove accessors pass the handler
		/// to the base class, keyed by TreeListControl.CopyingToClipboardEvent.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListControl), "CopyingToClipboard"), System.ComponentModel.Category("Options Copy")]
		public event DevExpress.Xpf.Grid.TreeList.TreeListCopyingToClipboardEventHandler CopyingToClipboard { add { AddHandler(TreeListControl.CopyingToClipboardEvent, value); } remove { RemoveHandler(TreeListControl.CopyingToClipboardEvent, value); } }
		/// <summary>
		/// Works the same way as CopyingToClipboard but is keyed by SelectionChangedEvent, and the
		/// attribute files it under the selection category.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListControl), "SelectionChanged"), System.ComponentModel.Category("Options Selection")]
		public event DevExpress.Xpf.Grid.TreeList.TreeListSelectionChangedEventHandler SelectionChanged { add { AddHandler(TreeListControl.SelectionChangedEvent, value); } remove { RemoveHandler(TreeListControl.SelectionChangedEvent, value); } }
	}
}
