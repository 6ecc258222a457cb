/*
 * View model that carries whether a dashboard has errors and the message to show.
 */
using DevExpress.Mvvm;

namespace DevExpress.DashboardWpf.Internal
{
    public class DashboardErrorViewModel : ViewModelBase
    {
        public virtual bool HasErrors { get; set; }
        public virtual string ErrorMessage { get; set; }
    }
}
