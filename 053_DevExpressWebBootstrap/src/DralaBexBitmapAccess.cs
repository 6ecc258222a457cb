/*
 * Declares a class that derives from ToolboxBitmapAccess and adds no members.
 */
namespace DevExpress.Web.Bootstrap {
    internal class DralaBexBitmapAccess : ToolboxBitmapAccess {
    }
}
