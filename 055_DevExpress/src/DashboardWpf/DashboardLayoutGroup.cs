/*
 * Provides a docking layout group that carries three data-template properties and acts as the
 * context-menu template provider for a popup-menu helper it builds in its constructor. The helper
 * is given the group itself, so it reads ContextMenuTemplate, the dispatcher and the placement
 * target through the explicit interface members. Right-button presses are marked handled during
 * the preview phase. Context-menu opening is forwarded to the helper only while the group has a
 * parent.
 */
using System.Windows;
using System.Windows.Controls;
using DevExpress.Mvvm.UI.Native;
using DevExpress.Xpf.Docking;
using DevExpress.DashboardWpf.Internal;

namespace DevExpress.DashboardWpf {
	public class DashboardLayoutGroup : LayoutGroup, IContextMenuTemplateProvider {
		public static readonly DependencyProperty ContextMenuTemplateProperty;
		public static readonly DependencyProperty CaptionCustomizationsTemplateProperty;
		public static readonly DependencyProperty ContextMenuCustomizationsTemplateProperty;

		readonly DashboardPopupMenuContextTemplate contextTemplate;

		/// <summary>
		/// Registers the three template properties, each defaulting to null, and the fluent
		/// registrator fills the static fields through the out parameters.
		/// </summary>
		static DashboardLayoutGroup() {
			DependencyPropertyRegistrator<DashboardLayoutGroup>.New()
				.OverrideDefaultStyleKey()
				.Register(d => d.ContextMenuTemplate, out ContextMenuTemplateProperty, (DataTemplate)null)
				.Register(d => d.CaptionCustomizationsTemplate, out CaptionCustomizationsTemplateProperty, (DataTemplate)null)
				.Register(d => d.ContextMenuCustomizationsTemplate, out ContextMenuCustomizationsTemplateProperty, (DataTemplate)null);
		}
		public DataTemplate CaptionCustomizationsTemplate {
			get { return (DataTemplate)GetValue(CaptionCustomizationsTemplateProperty); }
			set { SetValue(CaptionCustomizationsTemplateProperty, value); }
		}
		public DataTemplate ContextMenuTemplate {
			get { return (DataTemplate)GetValue(ContextMenuTemplateProperty); }
			set { SetValue(ContextMenuTemplateProperty, value); }
		}
		public DataTemplate ContextMenuCustomizationsTemplate {
			get { return (DataTemplate)GetValue(ContextMenuCustomizationsTemplateProperty); }
			set { SetValue(ContextMenuCustomizationsTemplateProperty, value); }
		}

		/// <summary>
		/// Explicit members: the menu helper sees the group's own template and dispatcher, and the
		/// group itself as the element the menu is placed against.
		/// </summary>
		DataTemplate IContextMenuTemplateProvider.ContextMenuTemplate { get { return ContextMenuTemplate; } }
		System.Windows.Threading.Dispatcher IContextMenuTemplateProvider.Dispatcher { get { return Dispatcher; } }
		UIElement IContextMenuTemplateProvider.PlacementTarget { get { return this; } }

		public DashboardLayoutGroup() {
			contextTemplate = new DashboardPopupMenuContextTemplate(this);
		}
		protected override void OnPreviewMouseRightButtonDown(System.Windows.Input.MouseButtonEventArgs e) {
			// Base handling runs first; the press is then marked handled, so handlers that skip
			// handled events do not react to it.
			base.OnPreviewMouseRightButtonDown(e);
			e.Handled = true;
		}
		protected override void OnContextMenuOpening(ContextMenuEventArgs e) {
			base.OnContextMenuOpening(e);
			// A group without a logical parent gets no custom menu, although the base handling
			// above still runs.
			if(Parent != null)
				contextTemplate.OnContextMenuOpening(e);
		}
	}
}
