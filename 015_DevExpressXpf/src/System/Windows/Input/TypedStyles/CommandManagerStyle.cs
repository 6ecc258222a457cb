/*
 * Exposes the four command-routing events of WPF's CommandManager as CLR events on a typed style.
 * Each accessor pair is symmetric. The add accessor passes the delegate and the matching
 * CommandManager routed-event identifier to the base class's AddHandler. The remove accessor
 * passes the same pair to RemoveHandler. This class never stores a delegate, so every subscription
 * lives only in whatever the base class does with these calls.
 */
using System;
using System.Windows;
using System.Windows.Input;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
namespace System.Windows.Input.TypedStyles {
    
    public class CommandManagerStyle :  DevExpress.Xpf.TypedStyles.TypedStyleBase {
        [Description("Occurs when the \"System.Windows.Input.RoutedCommand.CanExecu" +
            "te(System.Object,System.Windows.IInputElement)\"  method on the " +
            "\"System.Windows.Input.RoutedCommand\"  is called and the \"System.Windows" +
            ".Input.CommandManager.PreviewCanExecute\"  event was not handled.")]
        public event CanExecuteRoutedEventHandler CanExecute {
            add {
                // CanExecuteRoutedEventHandler is the delegate type WPF declares for
                // CanExecuteEvent, so the value can be handed to AddHandler unchanged.
                AddHandler(CommandManager.CanExecuteEvent, value);
            }
            remove {
                RemoveHandler(CommandManager.CanExecuteEvent, value);
            }
        }
        [Description("Occurs when the \"System.Windows.Input.RoutedCommand.Execute(System.Object,Sys" +
            "tem.Windows.IInputElement)\"  method on the \"System.Windows.Input.Routed" +
            "Command\"  is called and the \"System.Windows.Input.CommandManager.Previ" +
            "ewExecuted\"  event was not handled.")]
        public event ExecutedRoutedEventHandler Executed {
            add {
                AddHandler(CommandManager.ExecutedEvent, value);
            }
            remove {
                RemoveHandler(CommandManager.ExecutedEvent, value);
            }
        }
        /// <summary>
        /// The Preview events are WPF's tunnelling counterparts. When a PreviewCanExecute or
        /// PreviewExecuted handler sets Handled, the non-preview CanExecute or Executed handlers
        /// for that command do not run, so logic placed here sees every query first.
        /// </summary>
        [Description("Occurs when the \"System.Windows.Input.RoutedCommand.CanExecu" +
            "te(System.Object,System.Windows.IInputElement)\"  method on the " +
            "\"System.Windows.Input.RoutedCommand\"  is called.")]
        public event CanExecuteRoutedEventHandler PreviewCanExecute {
            add {
                AddHandler(CommandManager.PreviewCanExecuteEvent, value);
            }
            remove {
                RemoveHandler(CommandManager.PreviewCanExecuteEvent, value);
            }
        }
        [Description("Occurs when the \"System.Windows.Input.RoutedCommand.Execute(System.Object,Sys" +
            "tem.Windows.IInputElement)\"  method on the \"System.Windows.Input.Routed" +
            "Command\"  is called.")]
        public event ExecutedRoutedEventHandler PreviewExecuted {
            add {
                AddHandler(CommandManager.PreviewExecutedEvent, value);
            }
            remove {
                RemoveHandler(CommandManager.PreviewExecutedEvent, value);
            }
        }
    }
}
