/*
 * A persistent record, in table SecuritySystemTypePermissionsObject, of which operations are
 * allowed on one target type, with aggregated member-level and object-level child records.
 * GetPermissions turns the five Allow flags and the children's own permissions into one flat list.
 * Every Allow setter and the TargetType setter call the virtual OnPropertyChangedPermissions hook
 * after storing. A TargetType change reports Read and Write as false, stores the type, raises
 * ItemsChanged and then reports the current Read and Write values. It also supplies the
 * checked-list items for a "Members" editor from the target type's metadata.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Validation;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Security.Strategy {
    [Persistent("SecuritySystemTypePermissionsObject")]
    [System.ComponentModel.DisplayName("Base Type Operation Permissions")]
    public class SecuritySystemTypePermissionsObjectBase : XPCustomObject, ITypePermissionOperations, ICheckedListBoxItemsProvider {
        [Key(true)]
        [Persistent("Oid")]
        [MemberDesignTimeVisibility(false)]
        [Browsable(false)]
        private Guid oid = Guid.NewGuid();

        [PersistentAlias("oid")]
        [Browsable(false)]
        public Guid Oid {
            get { return oid; }
        }

        /// <summary>
        /// Order is Read, Write, Create, Delete, Navigate, then member children, then object
        /// children. Example: AllowRead and AllowDelete true with no children gives two
        /// permissions, Read then Delete. With TargetType null a warning is logged and an empty
        /// list is returned, ignoring flags and children.
        /// </summary>
        protected virtual IEnumerable<IOperationPermission> GetPermissionsCore() {
            List<IOperationPermission> result = new List<IOperationPermission>();
            if (TargetType != null) {
                if (AllowRead) {
                    result.Add(new TypeOperationPermission(TargetType, SecurityOperations.Read));
                }
                if (AllowWrite) {
                    result.Add(new TypeOperationPermission(TargetType, SecurityOperations.Write));
                }
                if (AllowCreate) {
                    result.Add(new TypeOperationPermission(TargetType, SecurityOperations.Create));
                }
                if (AllowDelete) {
                    result.Add(new TypeOperationPermission(TargetType, SecurityOperations.Delete));

                }
                if (AllowNavigate) {
                    result.Add(new TypeOperationPermission(TargetType, SecurityOperations.Navigate));
                }
                foreach (SecuritySystemMemberPermissionsObject memberPermissions in MemberPermissions) {
                    result.AddRange(memberPermissions.GetPermissions());
                }
                foreach (SecuritySystemObjectPermissionsObject objectPermissions in ObjectPermissions) {
                    result.AddRange(objectPermissions.GetPermissions());
                }
            }
            else {
                Tracing.Tracer.LogWarning("Cannot create OperationPermission objects: TargetType is null. {0} class, {1} Oid", GetType(), Oid);
            }
            return result;
        }

        public SecuritySystemTypePermissionsObjectBase(Session session) : base(session) { }
        public IEnumerable<IOperationPermission> GetPermissions() {
            return GetPermissionsCore();
        }

        [TypeConverter(typeof(SecurityStrategyTargetTypeConverter))]
        [ValueConverter(typeof(DevExpress.ExpressApp.Utils.TypeToStringConverter))]
        [RuleRequiredField("SecuritySystemTypePermissionsObjectBase_TargetType_RuleRequiredField", DefaultContexts.Save)]
        [ImmediatePostData]
        [VisibleInDetailView(false)]
        [VisibleInListView(false)]
        [Size(SizeAttribute.Unlimited)]
        public Type TargetType {
            get { return GetPropertyValue<Type>("TargetType"); }
            set {
                // Reporting Read and Write as false first lets a subclass drop links made for the
                // old type before the value changes. ItemsChanged fires next, because the member
                // items depend on the type.
                PropertyChanging();
                SetPropertyValue("TargetType", value);
                OnItemsChanged();
                PropertyChanged();
            }
        }

        private void PropertyChanging() {
            OnPropertyChangedPermissions("Read", false);
            OnPropertyChangedPermissions("Write", false);
        }
        private void PropertyChanged() {
            OnPropertyChangedPermissions("Read", AllowRead);
            OnPropertyChangedPermissions("Write", AllowWrite);
        }

        /// <summary>
        /// Uses the class caption for the full type name, falling back to the short type name when
        /// the caption is null or empty. It is an empty string when no type is set.
        /// </summary>
        public string Object {
            get {
                if (TargetType != null) {
                    string caption = DevExpress.ExpressApp.Utils.CaptionHelper.GetClassCaption(TargetType.FullName);
                    return string.IsNullOrEmpty(caption) ? TargetType.Name : caption;
                }
                else {
                    return string.Empty;
                }
            }
        }
        [System.ComponentModel.DisplayName(@"Read")]
        public bool AllowRead {
            get { return GetPropertyValue<bool>("AllowRead"); }
            set {
                SetPropertyValue("AllowRead", value);
                OnPropertyChangedPermissions("Read", value);
            }
        }
        /// <summary>
        /// Does nothing here. It is called after the new value is stored, with the operation name
        /// and value.
        /// </summary>
        protected virtual void OnPropertyChangedPermissions(string operation, bool value) { }

        [System.ComponentModel.DisplayName(@"Write")]
        public bool AllowWrite {
            get { return GetPropertyValue<bool>("AllowWrite"); }
            set {
                SetPropertyValue("AllowWrite", value);
                OnPropertyChangedPermissions("Write", value);
            }
        }
        [System.ComponentModel.DisplayName(@"Create")]
        public bool AllowCreate {
            get { return GetPropertyValue<bool>("AllowCreate"); }
            set {
                SetPropertyValue("AllowCreate", value);
                OnPropertyChangedPermissions("Create", value);
            }
        }
        [System.ComponentModel.DisplayName(@"Delete")]
        public bool AllowDelete {
            get { return GetPropertyValue<bool>("AllowDelete"); }
            set {
                SetPropertyValue("AllowDelete", value);
                OnPropertyChangedPermissions("Delete", value);
            }
        }
        [System.ComponentModel.DisplayName(@"Navigate")]
        public bool AllowNavigate {
            get { return GetPropertyValue<bool>("AllowNavigate"); }
            set {
                SetPropertyValue("AllowNavigate", value);
                OnPropertyChangedPermissions("Navigate", value);
            }
        }
        /// <summary>
        /// Aggregated, so these member-permission records belong to this object.
        /// </summary>
        [Association, Aggregated]
        public XPCollection<SecuritySystemMemberPermissionsObject> MemberPermissions {
            get { return GetCollection<SecuritySystemMemberPermissionsObject>("MemberPermissions"); }
        }
        [Association, Aggregated]
        public XPCollection<SecuritySystemObjectPermissionsObject> ObjectPermissions {
            get { return GetCollection<SecuritySystemObjectPermissionsObject>("ObjectPermissions"); }
        }
        Dictionary<object, string> ICheckedListBoxItemsProvider.GetCheckedListBoxItems(string targetMemberName) {
            Dictionary<object, string> items = new Dictionary<object, string>();
            // Only "Members" with a set target type gives items. Any other name gives an empty
            // dictionary. Visible members and members marked SecurityBrowsable are included, keyed
            // by name with their caption as text.
            if (targetMemberName == "Members" && TargetType != null) {
                ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(TargetType);
                foreach (IMemberInfo memberInfo in typeInfo.Members) {
                    if (memberInfo.IsVisible || memberInfo.FindAttribute<SecurityBrowsableAttribute>() != null) {
                        string caption = CaptionHelper.GetMemberCaption(memberInfo);
                        // Two members with the same name throw DuplicatedKeyException, carrying
                        // the name and both captions.
                        if (items.ContainsKey(memberInfo.Name)) {
                            throw new LightDictionary<string, string>.DuplicatedKeyException(memberInfo.Name, items[memberInfo.Name], caption);
                        }
                        items.Add(memberInfo.Name, caption);
                    }
                }
            }
            return items;
        }
        /// <summary>
        /// Backing delegate for ItemsChanged, used through explicit add and remove accessors.
        /// </summary>
        private EventHandler itemsChanged;
        public event EventHandler ItemsChanged {
            add {
                itemsChanged += value;
            }
            remove {
                itemsChanged -= value;
            }
        }
        /// <summary>
        /// Raised from the TargetType setter. It does nothing when there are no subscribers.
        /// </summary>
        protected virtual void OnItemsChanged() {
            if (itemsChanged != null) {
                itemsChanged(this, EventArgs.Empty);
            }
        }
    }
}
