/*
 * Typed trigger for the tree list popup menu; it adds no members.
 */
using DevExpress.Data;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListPopupMenuTriggerExtension : DataControlPopupMenuTriggerExtension {
	}
}
