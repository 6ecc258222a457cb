/*
 * Logs the user off when the security strategy reports that the current user account has been
 * deleted. The controller subscribes to the CurrentUserDeleted event when it is activated and
 * unsubscribes when it is deactivated. The handler therefore runs only while the controller is
 * active, and only when Application.Security is a SecurityStrategy. A class-level marker attribute
 * with no members is also declared here.
 */
using System;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.Data.Filtering;
using DevExpress.Xpo;
using DevExpress.ExpressApp;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Model;

namespace DevExpress.ExpressApp.Security
{
    public class CheckCurrentUserIsDeletedController : WindowController
    {
        public CheckCurrentUserIsDeletedController()
        {
            // Only the main window activates this controller, so the message and the log-off come
            // from that one window.
            this.TargetWindowType = WindowType.Main;
        }
        protected override void OnActivated()
        {
            base.OnActivated();
            SecurityStrategy security = Application.Security as SecurityStrategy;
            if (security != null)
            {
                security.CurrentUserDeleted += new EventHandler<CurrentUserDeletedEventArgs>(Security_CurrentUserHasBeenDeleted);
            }
        }
        protected override void OnDeactivated()
        {
            base.OnDeactivated();
            SecurityStrategy security = Application.Security as SecurityStrategy;
            if (security != null)
            {
                // A new delegate instance still removes the earlier subscription, because
                // delegates compare equal by target and method. Without this line, a deactivated
                // controller would keep receiving the event.
                security.CurrentUserDeleted -= new EventHandler<CurrentUserDeletedEventArgs>(Security_CurrentUserHasBeenDeleted);
            }
        }
        private void Security_CurrentUserHasBeenDeleted(object sender, CurrentUserDeletedEventArgs e)
        {
            // The error message stays at the top for 3000 ms, and LogOff is called right after it
            // is queued.
            Application.ShowViewStrategy.ShowMessage(String.Format("The '{0}' user account is deleted. Please, log in using another account.", e.UserName), InformationType.Error, 3000, InformationPosition.Top);
            Application.LogOff();
        }
    }
    [AttributeUsage(AttributeTargets.Class)]
    public class NeedDetectChangeOnCreate : Attribute
    {
        public NeedDetectChangeOnCreate()
        {
        }
    }
}
