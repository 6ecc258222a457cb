/*
 * Gates context menus. While locked, every menu type is refused. When unlocked, a non-null
 * AllowedContextMenuTypes refuses any type outside it, and Unlock clears that list.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.Xpf.Scheduling.Internal {
    class ContextMenuLocker {
        private Boolean showContextMenu = true;
        internal IEnumerable<ContextMenuType> AllowedContextMenuTypes { get; set; }
        public void Unlock() {
            showContextMenu = true;
            AllowedContextMenuTypes = null;
        }
        public void Lock() {
            showContextMenu = false;
        }
        public bool CheckLockMenu(ContextMenuType value) {
            // Returns true when the menu of this type must not be shown.
            return !showContextMenu || AllowedContextMenuTypes != null && !AllowedContextMenuTypes.Contains(value);
        }
    }
}
