/*
 * Holds an operation and an optional member of a target type, and keeps a security diagnostic log
 * for that request up to date. Every change to Operation or Member first repairs an invalid
 * combination and raises PropertyChanged for the affected properties. It then reruns
 * EvaluateSecurityRequest, which calls DiagnosticTool.GetDiagnosticInfo with the stored object
 * space and target object. The member choices come from the target type's metadata and are rebuilt
 * on every read of MembersDataSource.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;
using DevExpress.Xpo;
namespace DevExpress.ExpressApp.Security {
    [DomainComponent]
    public class SecurityDiagnosticInfoObject : IObjectPropertyEditor, INotifyPropertyChanged {
        private SecurityRequestOperations operation = SecurityRequestOperations.Read;
        private IObjectSpace objectSpace;
        private object targetObject;
        private ProceedMember member;
        public SecurityDiagnosticInfoObject(System.Type objectType, object targetObject, IObjectSpace objectSpace) {
            TargetType = objectType;
            this.targetObject = targetObject;
            this.objectSpace = objectSpace;
            // The log is computed at construction, so a new instance already holds the result for
            // a Read request with no member.
            EvaluateSecurityRequest();
        }
        private List<ProceedMember> GetMockMembers() {
            List<ProceedMember> list = new List<ProceedMember>();
            if(TargetType != null) {
                ITypeInfo ti = XafTypesInfo.Instance.FindTypeInfo(TargetType);
                foreach(IMemberInfo mi in ti.Members) {
                    // A member is offered if it is visible or marked with
                    // SecurityBrowsableAttribute; with no TargetType the list is empty.
                    if((mi.IsVisible) || (mi.FindAttribute<SecurityBrowsableAttribute>() != null)) {
                        string caption = CaptionHelper.GetMemberCaption(mi);
                        var memberInfo = new ProceedMember(mi.Name, caption);
                        list.Add(memberInfo);
                    }
                }
            }
            return list;
        }

        [VisibleInDetailView(false),
        VisibleInListView(false)]
        public System.Type TargetType { get; set; }

        [ImmediatePostData()]
        public SecurityRequestOperations Operation {
            get => operation;
            set {
                operation = value;
                // The check uses the new operation, so an operation with flags outside Read|Write
                // chosen while a member is selected clears the member before the log is
                // recomputed.
                if(!IsValidRequest()) {
                    member = null;
                    OnPropertyChanged("Member");
                }
                OnPropertyChanged("Operation");
                EvaluateSecurityRequest();
            }
        }
        [ImmediatePostData()]
        [DataSourceProperty("MembersDataSource")]
        public ProceedMember Member {
            get => member;
            set {
                member = value;
                // The repair runs the other way here: selecting a member while the operation has
                // flags outside Read|Write resets the operation to Read.
                if(!IsValidRequest()) {
                    operation = SecurityRequestOperations.Read;
                    OnPropertyChanged("Operation");
                }
                OnPropertyChanged("Member");
                EvaluateSecurityRequest();
            }
        }
        [VisibleInListView(false),
        VisibleInDetailView(false)]
        public List<ProceedMember> MembersDataSource => GetMockMembers();

        [FieldSize(-1)]
        public string DiagnosticLog { get; private set; }
        [EditorAlias("CriteriaPropertyEditor"),
        ModelDefault("RowCount", "0"),
        VisibleInDetailView(true),
        VisibleInListView(true),
        Size(-1),
        CriteriaOptions("TargetType")]
        public string Criteria { get; set; }

        #region INotifyPropertyChanged Members
        public event PropertyChangedEventHandler PropertyChanged;
        #endregion
        void EvaluateSecurityRequest() {
            DiagnosticLog = null;
            if(IsValidRequest()) {
                // Create requests are sent without the target object, so the check concerns the
                // type rather than an existing instance.
                object target = (Operation == SecurityRequestOperations.Create) ? null : targetObject;
                string memberName = Member != null ? Member.Name : null;
                DiagnosticLog = DiagnosticTool.GetDiagnosticInfo(objectSpace, TargetType, Operation.ToString(), memberName, target);
            }
        }
        private bool IsValidRequest() {
            // The request is valid when no member is chosen or when the operation's flags all lie
            // within Read|Write. For example, Read with a member passes, while a failing
            // combination leaves DiagnosticLog null.
            return Member == null || (SecurityRequestOperations.Read | SecurityRequestOperations.Write).HasFlag(Operation);
        }
        private void OnPropertyChanged(string propertyName) {
            if(PropertyChanged != null) {
                PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
            }
        }
    }
    [NonPersistent]
    public class ProceedMember {
        [VisibleInDetailView(false),
        VisibleInListView(false)]
        public string Name { get; set; }
        public string Caption { get; set; }
        /// <summary>
        /// Name is the member name passed to the diagnostic request; Caption is the display text
        /// taken from CaptionHelper.
        /// </summary>
        public ProceedMember(string name, string caption) {
            Name = name;
            Caption = caption;
        }
    }
}
