// Stand-in for the outside framework's security system: logon parameters and a user-name/password check against users in the object space.
using System;
using System.Security.Authentication;
using DevExpress.Data.Filtering;

namespace DevExpress.ExpressApp.Security {
    public interface ISecurityStrategyBase {
        object LogonParameters { get; }
        object UserId { get; }
        string UserName { get; }
        bool IsAuthenticated { get; }
        bool NeedLogonParameters { get; }
        bool IsLogoffEnabled { get; }
        void Logon(IObjectSpace objectSpace);
        void Logoff();
    }
    public class AuthenticationStandardLogonParameters {
        public AuthenticationStandardLogonParameters() { }
        public AuthenticationStandardLogonParameters(string userName, string password) { UserName = userName; Password = password; }
        public string UserName { get; set; }
        public string Password { get; set; }
    }
    /// <summary>A user that the standard authentication can check.</summary>
    public interface IAuthenticationStandardUser {
        string UserName { get; }
        bool ComparePassword(string password);
    }
    /// <summary>Finds the user of UserType by the logon parameters' user name and checks the password; the user's key becomes UserId.</summary>
    public class StandardAuthenticationSecurity : ISecurityStrategyBase {
        readonly AuthenticationStandardLogonParameters logonParameters = new AuthenticationStandardLogonParameters();
        public StandardAuthenticationSecurity(Type userType) { UserType = userType; }
        public Type UserType { get; private set; }
        public object LogonParameters { get { return logonParameters; } }
        public object UserId { get; private set; }
        public string UserName { get; private set; }
        public bool IsAuthenticated { get { return UserId != null; } }
        public bool NeedLogonParameters { get { return true; } }
        public bool IsLogoffEnabled { get { return true; } }
        public void Logon(IObjectSpace objectSpace) {
            Logoff();
            if(string.IsNullOrEmpty(logonParameters.UserName)) throw new AuthenticationException("A user name is required.");
            var user = objectSpace.FindObject(UserType, new BinaryOperator("UserName", logonParameters.UserName)) as IAuthenticationStandardUser;
            if(user == null || !user.ComparePassword(logonParameters.Password)) {
                throw new AuthenticationException("The user name or the password is wrong.");
            }
            UserId = objectSpace.GetKeyValue(user);
            UserName = user.UserName;
        }
        public void Logoff() {
            UserId = null;
            UserName = null;
        }
    }
}
