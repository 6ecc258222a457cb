/*
 * Builds and shows a PopupMenu from the provider's ContextMenuTemplate whenever a context menu is
 * requested. Only the latest menu is kept. When a menu opens, its Opening handler swaps itself for
 * a Closed handler. On close, that handler detaches the menu from its placement target through the
 * provider's dispatcher.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using DevExpress.Xpf.Core;
	using DevExpress.Xpf.Bars;
	using System.ComponentModel;
	using DevExpress.Xpf.DashboardCommon.Native;
	using System.Windows.Threading;
	using DevExpress.Xpf.Core.Native;
	public class DashboardPopupMenuContextTemplate {
		readonly IContextMenuTemplateProvider templateProvider;
		PopupMenu contextMenu;
		public DashboardPopupMenuContextTemplate(IContextMenuTemplateProvider templateProvider) {
			this.templateProvider = templateProvider;
		}
		public void OnContextMenuOpening(ContextMenuEventArgs e) {
			// Closing and detaching the previous menu before loading a new one means at most one
			// menu from this helper is open. It also stops the old menu from keeping a reference
			// to the target.
			if(contextMenu != null) {
				contextMenu.IsOpen = false;
				contextMenu.PlacementTarget = null;
			}
			if(templateProvider.ContextMenuTemplate == null)
				return;
			// A new menu instance is built from the template on every request. A null result means
			// the template produced no PopupMenu, and the request is left to default handling.
			contextMenu = TemplateHelper.LoadFromTemplate<PopupMenu>(templateProvider.ContextMenuTemplate);
			if(contextMenu == null)
				return;
			BarManagerHelper.SetShowPopupWithDelay(contextMenu, true);
			contextMenu.PlacementTarget = templateProvider.PlacementTarget;
			contextMenu.Opening += OnPopupMenuOpening;
			contextMenu.IsOpen = true;
			// The event is marked handled only if the menu really opened, so the standard context
			// menu can still appear otherwise.
			if(contextMenu.IsOpen)
				e.Handled = true;
		}
		void OnPopupMenuClosed(object sender, EventArgs e) {
			// Cleanup is queued on the dispatcher, so it runs after the close has finished rather
			// than inside the Closed event itself.
			templateProvider.Dispatcher.BeginInvoke(new Action(() => {
				var menu = sender as PopupMenu;
				if(menu == null)
					return;
				menu.Closed -= OnPopupMenuClosed;
				menu.PlacementTarget = null;
			}));
		}
		void OnPopupMenuOpening(object sender, CancelEventArgs e) {
			var menu = sender as PopupMenu;
			if(menu == null)
				return;
			// Opening is unsubscribed at once, so Closed is attached only once per menu.
			menu.Opening -= OnPopupMenuOpening;
			menu.Closed += OnPopupMenuClosed;
		}
	}
}
