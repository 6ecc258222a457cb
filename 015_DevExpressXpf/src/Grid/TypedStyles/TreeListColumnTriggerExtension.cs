/*
 * Typed trigger for tree list columns, adding no members to the column base trigger.
 */
using DevExpress.Data;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListColumnTriggerExtension : GridColumnBaseTriggerExtension {
	}
}
