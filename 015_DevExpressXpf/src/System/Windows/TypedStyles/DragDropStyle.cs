/*
 * Exposes WPF's twelve attached DragDrop routed events as CLR events on a typed style. Each add
 * accessor forwards the delegate and the DragDrop event identifier to the base AddHandler, and
 * each remove accessor forwards the same pair to RemoveHandler. The class holds no handler state.
 * The events come in pairs: a tunnelling Preview event and a bubbling one, for DragEnter,
 * DragLeave, DragOver, Drop, GiveFeedback and QueryContinueDrag.
 */
using System.Windows;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
namespace System.Windows.TypedStyles {
    public class DragDropStyle :  DevExpress.Xpf.TypedStyles.TypedStyleBase {
        [Description("Occurs when an object is dragged into the bounds of an element.")]
        public event DragEventHandler DragEnter {
            // DragEnter, DragLeave, DragOver and Drop all use DragEventHandler. Its DragEventArgs
            // carry the dragged data and let the handler set Effects. WPF raises these events on
            // the element under the pointer, which is the drop target.
            add {
                AddHandler(DragDrop.DragEnterEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.DragEnterEvent, value);
            }
        }
        [Description("Occurs when an object is dragged out of the bounds" +
            " of an element.")]
        public event DragEventHandler DragLeave {
            add {
                AddHandler(DragDrop.DragLeaveEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.DragLeaveEvent, value);
            }
        }
        [Description("Occurs when an object is dragged over the" +
            " bounds of an element.")]
        public event DragEventHandler DragOver {
            add {
                AddHandler(DragDrop.DragOverEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.DragOverEvent, value);
            }
        }
        [Description("Occurs when an object is dropped within the" +
            " bounds of an element.")]
        public event DragEventHandler Drop {
            add {
                AddHandler(DragDrop.DropEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.DropEvent, value);
            }
        }
        [Description("Occurs when a drag-and-drop operation is started, and enables the" +
            " drop target to send feedback information to the drop source.")]
        public event GiveFeedbackEventHandler GiveFeedback {
            // GiveFeedback and QueryContinueDrag have their own delegate types. WPF raises them on
            // the drag source, not on the target, so handlers attached through these members act
            // on the element that started the drag.
            add {
                AddHandler(DragDrop.GiveFeedbackEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.GiveFeedbackEvent, value);
            }
        }
        [Description("Occurs when an object is dragged into the bounds of an element.")]
        public event DragEventHandler PreviewDragEnter {
            add {
                // Each Preview event tunnels from the root toward the element before its bubbling
                // twin runs. Marking it Handled stops handlers on the bubbling event from running,
                // unless they were registered to receive handled events.
                AddHandler(DragDrop.PreviewDragEnterEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.PreviewDragEnterEvent, value);
            }
        }
        [Description("Occurs when an object is dragged out of the bounds" +
            " of an element.")]
        public event DragEventHandler PreviewDragLeave {
            add {
                AddHandler(DragDrop.PreviewDragLeaveEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.PreviewDragLeaveEvent, value);
            }
        }
        [Description("Occurs when an object is dragged over the" +
            " bounds of an element.")]
        public event DragEventHandler PreviewDragOver {
            add {
                AddHandler(DragDrop.PreviewDragOverEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.PreviewDragOverEvent, value);
            }
        }
        [Description("Occurs when an object is dropped within the" +
            " bounds of the drop target.")]
        public event DragEventHandler PreviewDrop {
            add {
                AddHandler(DragDrop.PreviewDropEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.PreviewDropEvent, value);
            }
        }
        [Description("Occurs when a drag-and-drop operation is started, and enables the" +
            " drop target to send feedback information to the drop source.")]
        public event GiveFeedbackEventHandler PreviewGiveFeedback {
            add {
                // A PreviewGiveFeedback handler can set UseDefaultCursors to false and supply its
                // own cursor. Setting Handled here skips the GiveFeedback handlers for the same
                // step in the usual routed way.
                AddHandler(DragDrop.PreviewGiveFeedbackEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.PreviewGiveFeedbackEvent, value);
            }
        }
        [Description("Occurs when there is a change in the keyboard or mouse button states d" +
            "uring a drag-and-drop operation, and enables the drop source to cancel the " +
            "drag-and-drop operation depending on the key/button states. ")]
        public event QueryContinueDragEventHandler PreviewQueryContinueDrag {
            add {
                // The QueryContinueDrag pair receives QueryContinueDragEventArgs with KeyStates
                // and EscapePressed. A handler chooses to continue, drop or cancel through Action.
                // WPF raises the pair whenever the key or mouse-button state changes during the
                // drag.
                AddHandler(DragDrop.PreviewQueryContinueDragEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.PreviewQueryContinueDragEvent, value);
            }
        }
        [Description("Occurs when there is a change in the keyboard or mouse button states d" +
            "uring a drag-and-drop operation, and enables the drop source to cancel the " +
            "drag-and-drop operation depending on the key/button states. ")]
        public event QueryContinueDragEventHandler QueryContinueDrag {
            add {
                AddHandler(DragDrop.QueryContinueDragEvent, value);
            }
            remove {
                RemoveHandler(DragDrop.QueryContinueDragEvent, value);
            }
        }
    }
}
