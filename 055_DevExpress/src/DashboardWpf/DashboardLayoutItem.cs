/*
 * A docking layout item for dashboard items that hands context-menu requests to a
 * DashboardPopupMenuContextTemplate. The item passes itself to that helper as
 * IContextMenuTemplateProvider, so the helper can read ContextMenuTemplate, the item's Dispatcher
 * and the item as placement target. ViewStyle is an attached property that inherits down the
 * visual tree, so a style set on the item or an ancestor reaches nested elements. The three
 * subclasses at the end only override the default style key, so each can get its own theme style.
 */
namespace DevExpress.DashboardWpf {
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.Primitives;
	using DevExpress.Mvvm.UI.Native;
	using DevExpress.Xpf.Docking;
	using DevExpress.DashboardWpf.Internal;
	using System.Windows.Input;
	using DevExpress.Xpf.DashboardCommon;
	using DevExpress.Xpf.Bars;
	using DevExpress.DashboardWpf.PropertyGrid;
	using DevExpress.Xpf.PropertyGrid;
	using DevExpress.DashboardCommon.ViewModel;
	using System.Windows.Media.Animation;
	using System.Windows.Threading;
	using DevExpress.Xpf.DashboardCommon.Native;
	using DevExpress.Xpf.Core.Native;
	using DevExpress.Xpf.Docking.Platform;
	using DevExpress.Utils;
	public class DashboardLayoutItem : LayoutControlItem, IContextMenuTemplateProvider {
		public static readonly DependencyProperty ContextMenuTemplateProperty;
		public static readonly DependencyProperty ViewStyleProperty;
		public static readonly DependencyProperty CaptionCustomizationsTemplateProperty;
		public static readonly DependencyProperty ContextMenuCustomizationsTemplateProperty;
		/// <summary>
		/// Registers the four properties, all with null defaults. ViewStyle is registered as
		/// attached with the Inherits flag, so any descendant can read it through GetViewStyle. The
		/// other three are ordinary properties of this class.
		/// </summary>
		static DashboardLayoutItem() {
			DependencyPropertyRegistrator<DashboardLayoutItem>.New()
				.OverrideDefaultStyleKey()
				.RegisterAttached<DependencyObject, Style>(d => GetViewStyle(d), out ViewStyleProperty, null, FrameworkPropertyMetadataOptions.Inherits)
				.Register(d => d.ContextMenuTemplate, out ContextMenuTemplateProperty, null)
				.Register(d => d.CaptionCustomizationsTemplate, out CaptionCustomizationsTemplateProperty, null)
				.Register(d => d.ContextMenuCustomizationsTemplate, out ContextMenuCustomizationsTemplateProperty, null);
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
		public Style ViewStyle {
			get { return (Style)GetValue(ViewStyleProperty); }
			set { SetValue(ViewStyleProperty, value); }
		}
		DataTemplate IContextMenuTemplateProvider.ContextMenuTemplate { get { return ContextMenuTemplate; } }
		Dispatcher IContextMenuTemplateProvider.Dispatcher { get { return Dispatcher; } }
		/// <summary>
		/// The menu is positioned relative to this item itself.
		/// </summary>
		UIElement IContextMenuTemplateProvider.PlacementTarget { get { return this; } }
		readonly DashboardPopupMenuContextTemplate contextTemplate;
		public DashboardLayoutItem()
			: base() {
			// Each item owns one helper, which holds the most recently opened menu between
			// requests.
			contextTemplate = new DashboardPopupMenuContextTemplate(this);
		}
		public static Style GetViewStyle(DependencyObject obj) {
			return (Style)obj.GetValue(ViewStyleProperty);
		}
		public static void SetViewStyle(DependencyObject obj, Style value) {
			obj.SetValue(ViewStyleProperty, value);
		}
		protected override void OnPreviewMouseRightButtonDown(MouseButtonEventArgs e) {
			base.OnPreviewMouseRightButtonDown(e);
			// Marking the right-button press handled in the preview phase keeps it from reaching
			// nested elements. Context-menu handling still goes through OnContextMenuOpening,
			// which WPF raises separately.
			e.Handled = true;
		}
		protected override void OnContextMenuOpening(ContextMenuEventArgs e) {
			base.OnContextMenuOpening(e);
			// The base handler runs first. The helper then sets e.Handled only if its own popup
			// menu actually opened.
			contextTemplate.OnContextMenuOpening(e);
		}
	}
	/// <summary>
	/// Differs from the base item only in its default style key.
	/// </summary>
	public class ListBoxDashboardLayoutItem : DashboardLayoutItem {
		static ListBoxDashboardLayoutItem() {
			DependencyPropertyRegistrator<ListBoxDashboardLayoutItem>.New().OverrideDefaultStyleKey();
		}
	}
	public class BoundImageDashboardLayoutItem : DashboardLayoutItem {
		static BoundImageDashboardLayoutItem() {
			DependencyPropertyRegistrator<BoundImageDashboardLayoutItem>.New().OverrideDefaultStyleKey();
		}
	}
	public class ComboBoxDashboardLayoutItem : DashboardLayoutItem {
		static ComboBoxDashboardLayoutItem() {
			DependencyPropertyRegistrator<ComboBoxDashboardLayoutItem>.New().OverrideDefaultStyleKey();
		}
	}
}
