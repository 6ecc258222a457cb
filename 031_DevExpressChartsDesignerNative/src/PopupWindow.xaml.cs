/*
 * Provides a DXWindow that exposes a command which closes that window. The command can always run,
 * so it never raises CanExecuteChanged.
 */
using DevExpress.Xpf.Core;
using System;
using System.Windows.Input;

namespace DevExpress.Charts.Designer.Native {
    public partial class PopupWindow : DXWindow {
        private readonly ClosePopupWindowCommand closeCommand;

        public ICommand CloseCommand { get { return closeCommand; } }

        public PopupWindow() {
            // The command is created before InitializeComponent. CloseCommand is a plain property
            // without change notification, so a binding that reads it while the XAML loads would
            // otherwise get null and never update.
            closeCommand = new ClosePopupWindowCommand(this);
            InitializeComponent();
        }
    }
    public class ClosePopupWindowCommand : ICommand {
        readonly PopupWindow window;

        public ClosePopupWindowCommand(PopupWindow window) {
            this.window = window;
        }

        #region implemented abstract members of ICommand
        /// <summary>
        /// Empty accessors are enough because CanExecute never changes its answer.
        /// </summary>
        event EventHandler ICommand.CanExecuteChanged {
            add { }
            remove { }
        }
        bool ICommand.CanExecute(object parameter) {
            return true;
        }
        void ICommand.Execute(object parameter) {
            window.Close();
        }
        #endregion
    }
}
