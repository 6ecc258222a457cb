/*
 * Security exceptions that take their message from SecurityExceptionResourceLocalizer, looked up
 * by a SecurityExceptionId plus optional format arguments, and that are flagged as user-friendly
 * through IUserFriendlyException. ChangePasswordException is the variant used for password
 * changes.
 */
using System;
using System.Security;
using System.Runtime.Serialization;
using DevExpress.ExpressApp.Localization;
namespace DevExpress.ExpressApp.Security
{
    [Serializable]
    public class UserFriendlySecurityException : SecurityException, IUserFriendlyException
    {
        /// <summary>
        /// Deserialization constructor for the [Serializable] type. It restores state through the
        /// SecurityException base.
        /// </summary>
        protected UserFriendlySecurityException(SerializationInfo info, StreamingContext context) : base(info, context) { }
        public UserFriendlySecurityException(SecurityExceptionId exceptionId, params object[] args) : base(SecurityExceptionResourceLocalizer.GetExceptionMessage(exceptionId, args)) { }
    }
    public class ChangePasswordException : UserFriendlySecurityException
    {
        protected ChangePasswordException(SerializationInfo info, StreamingContext context) : base(info, context) { }
        /// <summary>
        /// Passes only the id, so the localized message is built with an empty argument array.
        /// </summary>
        public ChangePasswordException(SecurityExceptionId exceptionId)
            : base(exceptionId)
        {
        }
    }
}
