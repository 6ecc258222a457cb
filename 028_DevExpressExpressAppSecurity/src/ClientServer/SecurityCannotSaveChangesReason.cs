/*
 * Enumerates reasons security blocks saving changes; MemberReadPermissionsChanged is its single
 * value.
 */
#pragma warning disable 1591

namespace DevExpress.ExpressApp.Security.ClientServer {
    public enum SecurityCannotSaveChangesReason {
        MemberReadPermissionsChanged,
    }
}
