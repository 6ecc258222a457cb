// Stand-in for the scheduler core's appointment status kinds and an appointment's disposal and public id setter, as the web
// Bootstrap scheduler (053) uses them.
using System;

namespace DevExpress.XtraScheduler {
    /// <summary>What an appointment's status says of the time it takes (Custom: a status the user added).</summary>
    public enum AppointmentStatusType { Free, Tentative, Busy, OutOfOffice, WorkingElsewhere, Custom }

    public partial class Appointment : IDisposable {
        /// <summary>True once the appointment was disposed (deleting it disposes it).</summary>
        public bool IsDisposed { get; private set; }
        public void Dispose() { IsDisposed = true; }
        public void SetId(object id) { Id = id; }
    }
}
