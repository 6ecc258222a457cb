// Stand-in for the outside framework's object-space events and key parsing that the mobile fragment 054 uses.
using System;
using System.ComponentModel;
using DevExpress.ExpressApp.DC;

namespace DevExpress.ExpressApp {
    public partial interface IObjectSpace {
        event CancelEventHandler Refreshing;
        event EventHandler<ObjectChangedEventArgs> ObjectChanged;
        event EventHandler<ObjectManipulatingEventArgs> ObjectReloaded;
        event EventHandler Reloaded;
        /// <summary>The key value of that type parsed from its text.</summary>
        object GetObjectKey(Type objectType, string objectKeyString);
        bool Refresh();
        void SetModified(object obj);
    }
}

namespace DevExpress.ExpressApp.Xpo {
    public partial class XPObjectSpace {
        public event CancelEventHandler Refreshing;
        public event EventHandler<ObjectChangedEventArgs> ObjectChanged;
        public event EventHandler<ObjectManipulatingEventArgs> ObjectReloaded;
        public event EventHandler Reloaded;
        public object GetObjectKey(Type objectType, string objectKeyString) {
            IMemberInfo key = TypesInfo.FindTypeInfo(objectType).KeyMember;
            Type keyType = key != null ? Nullable.GetUnderlyingType(key.MemberType) ?? key.MemberType : typeof(string);
            if(keyType == typeof(Guid)) return new Guid(objectKeyString);
            return Convert.ChangeType(objectKeyString, keyType, System.Globalization.CultureInfo.InvariantCulture);
        }
        /// <summary>Drops the changes and tells the subscribers; false when one cancels.</summary>
        public bool Refresh() {
            var args = new CancelEventArgs();
            if(Refreshing != null) Refreshing(this, args);
            if(args.Cancel) return false;
            Rollback();
            if(Reloaded != null) Reloaded(this, EventArgs.Empty);
            return true;
        }
        /// <summary>Tells the subscribers that the object changed.</summary>
        public void SetModified(object obj) {
            if(ObjectChanged != null) ObjectChanged(this, new ObjectChangedEventArgs(obj, null, null, null));
        }
        protected void OnObjectReloaded(object obj) { if(ObjectReloaded != null) ObjectReloaded(this, new ObjectManipulatingEventArgs(obj)); }
    }
}
