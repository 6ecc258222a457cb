/*
 * Enumeration with two members, Up and Down.
 */
namespace DevExpress.DashboardWpf.Internal {
    public enum LockMode {
        Up,
        Down,
    }
}
