/*
 * Lists the icons that internal Bootstrap code can request; members take implicit values from 0 in
 * declaration order, so inserting one shifts every later value.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public enum BootstrapIcon {
		Remove,
		Error,
		Ellipsis,
		ArrowUp,
		ArrowDown,
		Filter,
		Refresh,
		AngleDown,
		AngleUp,
		AngleRight,
		AngleLeft,
		Minus,
		Plus,
		Check,
		Forward,
		Backward,
		FastForward,
		FastBackward,
		TriangleLeft,
		TriangleRight,
		TriangleTop,
		TriangleBottom,
		List,
		Hamburger,
		FolderOpen,
		Edit,
		Search,
		Gear,
		SquareUp,
		SquareDown,
		Checked,
		Unchecked,
		Bell
	}
}
