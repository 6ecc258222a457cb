// Stand-in for the outside WPF bars library (DevExpress.Xpf.Bars): bar items that carry content and a command, and popup menus.
using System.Windows;
using System.Windows.Input;

namespace DevExpress.Xpf.Bars {
    public abstract class BarItem : FrameworkContentElement {
        public static readonly DependencyProperty ContentProperty = DependencyProperty.Register("Content", typeof(object), typeof(BarItem), new PropertyMetadata(null));
        public static readonly DependencyProperty CommandProperty = DependencyProperty.Register("Command", typeof(ICommand), typeof(BarItem), new PropertyMetadata(null));
        public static readonly DependencyProperty CommandParameterProperty = DependencyProperty.Register("CommandParameter", typeof(object), typeof(BarItem), new PropertyMetadata(null));
        public object Content { get { return GetValue(ContentProperty); } set { SetValue(ContentProperty, value); } }
        public ICommand Command { get { return (ICommand)GetValue(CommandProperty); } set { SetValue(CommandProperty, value); } }
        public object CommandParameter { get { return GetValue(CommandParameterProperty); } set { SetValue(CommandParameterProperty, value); } }
        /// <summary>
        /// This only runs Command, and only when CanExecute allows it. No ItemClick event is
        /// raised, since this stub has none, unlike the library's bar items.
        /// </summary>
        public void PerformClick() {
            ICommand command = Command;
            if(command != null && command.CanExecute(CommandParameter)) command.Execute(CommandParameter);
        }
    }
    public class BarButtonItem : BarItem { }
    /// <summary>A popup that holds any content, opened and closed through IsOpen.</summary>
    public class PopupControlContainer : System.Windows.Controls.ContentControl {
        public static readonly DependencyProperty IsOpenProperty = DependencyProperty.Register("IsOpen", typeof(bool), typeof(PopupControlContainer), new PropertyMetadata(false));
        public bool IsOpen { get { return (bool)GetValue(IsOpenProperty); } set { SetValue(IsOpenProperty, value); } }
    }
    public class BarSubItem : BarItem {
        readonly System.Collections.ObjectModel.ObservableCollection<BarItem> items = new System.Collections.ObjectModel.ObservableCollection<BarItem>();
        public System.Collections.ObjectModel.ObservableCollection<BarItem> Items { get { return items; } }
    }
}

namespace DevExpress.Xpf.Bars {
    /// <summary>A context menu of bar items that opens at its placement target.</summary>
    public class PopupMenu : System.Windows.Controls.ContextMenu {
        public PopupMenu() {
            Opened += (s, e) => { };
        }
        public event System.ComponentModel.CancelEventHandler Opening;
        /// <summary>
        /// Opening is raised from OnOpened, after the menu is already open, and cancelling closes
        /// it again. The library's PopupMenu raises Opening before showing, so a cancelled menu
        /// never appears there.
        /// </summary>
        protected override void OnOpened(RoutedEventArgs e) {
            System.ComponentModel.CancelEventArgs args = new System.ComponentModel.CancelEventArgs();
            System.ComponentModel.CancelEventHandler handler = Opening;
            if(handler != null) handler(this, args);
            if(args.Cancel) { IsOpen = false; return; }
            base.OnOpened(e);
        }
    }

    /// <summary>Marks an element as the owner of a scope in which bar item names are unique.</summary>
    public static class BarNameScope {
        public static readonly DependencyProperty IsScopeOwnerProperty = DependencyProperty.RegisterAttached("IsScopeOwner", typeof(bool), typeof(BarNameScope), new FrameworkPropertyMetadata(false));
        public static bool GetIsScopeOwner(DependencyObject d) { return (bool)d.GetValue(IsScopeOwnerProperty); }
        public static void SetIsScopeOwner(DependencyObject d, bool value) { d.SetValue(IsScopeOwnerProperty, value); }
    }

    public static class BarManagerHelper {
        public static readonly DependencyProperty ShowPopupWithDelayProperty = DependencyProperty.RegisterAttached("ShowPopupWithDelay", typeof(bool), typeof(BarManagerHelper), new PropertyMetadata(false));
        public static bool GetShowPopupWithDelay(DependencyObject d) { return (bool)d.GetValue(ShowPopupWithDelayProperty); }
        public static void SetShowPopupWithDelay(DependencyObject d, bool value) { d.SetValue(ShowPopupWithDelayProperty, value); }
    }
}
