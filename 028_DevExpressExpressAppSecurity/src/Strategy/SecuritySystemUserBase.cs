/*
 * An abstract persistent user base, stored in table SecuritySystemUser, holding user name, active
 * flag, first-logon flag and a stored password value. SetPassword stores what
 * SecurityUserBase.GeneratePassword returns for the given text. ComparePassword passes the stored
 * value and a candidate to SecurityUserBase.ComparePassword. Field setters go through
 * SetPropertyValue so changes are tracked.
 */
using System;
using System.ComponentModel;
using DevExpress.ExpressApp;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Base.Security;
using DevExpress.Persistent.Validation;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Security.Strategy {
    [DefaultProperty("UserName")]
    [ImageName("BO_User")]
    [Persistent("SecuritySystemUser")]
    public abstract class SecuritySystemUserBase : XPCustomObject, ISecurityUser, IAuthenticationStandardUser, IAuthenticationActiveDirectoryUser {
        private string userName = string.Empty;
        /// <summary>
        /// New users start active.
        /// </summary>
        private bool isActive = true;
        private string storedPassword;
        private bool changePasswordOnFirstLogon;
        [SecurityBrowsable, Size(SizeAttribute.Unlimited), Browsable(false), Persistent]
        protected string StoredPassword {
            get { return storedPassword; }
            set { SetPropertyValue<string>("StoredPassword", ref storedPassword, value); }
        }

        [MemberDesignTimeVisibility(false)]
        [Key(true), Persistent("Oid"), Browsable(false)]
        private Guid oid = Guid.Empty;

        public SecuritySystemUserBase(Session session) : base(session) { }

        [Browsable(false)]
        [PersistentAlias("oid")]
        public Guid Oid { get { return oid; } }

        #region ISecurityUser  Members
        public bool ComparePassword(string password) {
            // Reads the backing field directly, comparing against whatever SetPassword last
            // stored.
            return SecurityUserBase.ComparePassword(storedPassword, password);
        }

        public void SetPassword(string password) {
            StoredPassword = SecurityUserBase.GeneratePassword(password);
        }
        #endregion
        public bool ChangePasswordOnFirstLogon {
            get { return changePasswordOnFirstLogon; }
            set { SetPropertyValue<bool>("ChangePasswordOnFirstLogon", ref changePasswordOnFirstLogon, value); }
        }
        /// <summary>
        /// Uniqueness and non-empty checks run as validation in the Save context, not when the
        /// value is assigned.
        /// </summary>
        [RuleUniqueValue("SecuritySystemUser_UserName_RuleUniqueValue", DefaultContexts.Save,
            "The login with the entered user name was already registered within the system")]
        [RuleRequiredField("SecuritySystemUser_UserName_RuleRequiredField", DefaultContexts.Save)]
        public string UserName {
            get { return userName; }
            set { SetPropertyValue("UserName", ref userName, value); }
        }
        public bool IsActive {
            get { return isActive; }
            set { SetPropertyValue("IsActive", ref isActive, value); }
        }
    }
}
