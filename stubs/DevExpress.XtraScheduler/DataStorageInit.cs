// Stand-in addition for 019's delivery orders screen: its designer brackets the storage's set-up with BeginInit/EndInit.
using System.ComponentModel;

namespace DevExpress.XtraScheduler
{
    public partial class SchedulerDataStorage : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
