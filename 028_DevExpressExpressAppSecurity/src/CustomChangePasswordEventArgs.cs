/*
 * Carries the password-change parameters to a password-change event. The Handled flag inherited
 * from HandledEventArgs lets a handler mark the change as done.
 */
using System.ComponentModel;
using DevExpress.ExpressApp.Security;
namespace DevExpress.ExpressApp.Security 
{
    public class CustomChangePasswordEventArgs : HandledEventArgs
    {
        public CustomChangePasswordEventArgs(ChangePasswordParameters changePasswordParameters)
        {
            this.ChangePasswordParameters = changePasswordParameters;
        }
        public ChangePasswordParameters ChangePasswordParameters { get; private set; }
    }
}
