/*
 * Maps the three data events that WPF's DataObject attaches to elements, Copying, Pasting and
 * SettingData, onto CLR events of a typed style. Each add and remove accessor forwards the
 * delegate, together with the matching DataObject routed-event identifier, to the base class's
 * AddHandler or RemoveHandler.
 */
using System.Windows;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
namespace System.Windows.TypedStyles {
    public class DataObjectStyle :  DevExpress.Xpf.TypedStyles.TypedStyleBase {
        [Description("Occurs when the associated dependency object has prepared appropriate " +
            "data formats that represent the copy selection, added the copy selection " +
            "formats to a \"System.Windows.DataObject\" , and is ready to either place " +
            "the \"System.Windows.DataObject\"  on the \"System.Windows.Clipboard" +
            "\"  or begin a drag-and-drop operation.")]
        public event DataObjectCopyingEventHandler Copying {
            // Copying handlers receive DataObjectCopyingEventArgs, through which WPF lets a
            // handler cancel the copy or drag before the data object is used.
            add {
                AddHandler(DataObject.CopyingEvent, value);
            }
            remove {
                RemoveHandler(DataObject.CopyingEvent, value);
            }
        }
        [Description("Occurs when the associated dependency object is ready" +
            " to paste data.")]
        public event DataObjectPastingEventHandler Pasting {
            add {
                AddHandler(DataObject.PastingEvent, value);
            }
            remove {
                RemoveHandler(DataObject.PastingEvent, value);
            }
        }
        [Description("Occurs when the associated dependency object attempts to add a new dat" +
            "a format to a \"System.Windows.DataObject\" .")]
        public event DataObjectSettingDataEventHandler SettingData {
            // SettingData is raised for each format being added, and its arguments let a handler
            // cancel that one format.
            add {
                AddHandler(DataObject.SettingDataEvent, value);
            }
            remove {
                RemoveHandler(DataObject.SettingDataEvent, value);
            }
        }
    }
}
