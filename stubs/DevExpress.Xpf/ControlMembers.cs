// Stand-in for the outside WPF controls library: a nested command set that 015's scheduler styles name (written from those styles).
namespace DevExpress.Xpf.Scheduling.Visual {
	public partial class ViewControlBase {
		/// <summary>The commands a scheduler view control exposes to its template.</summary>
		public class ViewCommands { }
	}
}

namespace DevExpress.Xpf.Docking {
	public partial class BaseLayoutItem {
		/// <summary>Whether the user may resize the item (on unless turned off).</summary>
		public bool AllowSizing { get { return GetValue(AllowSizingProperty) as bool? ?? true; } set { SetValue(AllowSizingProperty, value); } }
		/// <summary>The item's share of its group's height (star sizing when unset).</summary>
		public global::System.Windows.GridLength ItemHeight { get { return GetValue(ItemHeightProperty) as global::System.Windows.GridLength? ?? new global::System.Windows.GridLength(1, global::System.Windows.GridUnitType.Star); } set { SetValue(ItemHeightProperty, value); } }
		/// <summary>The item's share of its group's width (star sizing when unset).</summary>
		public global::System.Windows.GridLength ItemWidth { get { return GetValue(ItemWidthProperty) as global::System.Windows.GridLength? ?? new global::System.Windows.GridLength(1, global::System.Windows.GridUnitType.Star); } set { SetValue(ItemWidthProperty, value); } }
	}
	public partial class LayoutGroup {
		public bool AllowExpand { get { return GetValue(AllowExpandProperty) as bool? ?? true; } set { SetValue(AllowExpandProperty, value); } }
		public void Add(BaseLayoutItem item) { Items.Add(item); }
	}
	public partial class DockLayoutManager {
		/// <summary>The item or group of the layout tree with the given name, or null.</summary>
		public BaseLayoutItem GetItem(string name) { return Find(LayoutRoot, name); }
		static BaseLayoutItem Find(BaseLayoutItem item, string name) {
			if(item == null) return null;
			if(item.Name == name) return item;
			var group = item as LayoutGroup;
			if(group != null) foreach(BaseLayoutItem child in group.Items) { var found = Find(child, name); if(found != null) return found; }
			return null;
		}
	}
}

namespace DevExpress.Mvvm.Native {
	public static partial class EnumerableExtensionsWithIndex {
		/// <summary>Runs the action on each element with its index.</summary>
		public static void ForEach<T>(this global::System.Collections.Generic.IEnumerable<T> source, global::System.Action<T, int> action) {
			int index = 0;
			foreach(T item in source) action(item, index++);
		}
	}
}

namespace DevExpress.Mvvm.UI {
	/// <summary>Runs actions on the dispatcher of the thread that created the service (the UI thread).</summary>
	public class DispatcherService : global::DevExpress.Mvvm.IDispatcherService {
		readonly global::System.Windows.Threading.Dispatcher dispatcher = global::System.Windows.Threading.Dispatcher.CurrentDispatcher;
		public void BeginInvoke(global::System.Action action) { dispatcher.BeginInvoke(action); }
		public void Invoke(global::System.Action action) { if(dispatcher.CheckAccess()) action(); else dispatcher.Invoke(action); }
	}
}

namespace DevExpress.Xpf.Charts {
	public partial class Range {
		/// <summary>The range's lower end as shown (its minimum value).</summary>
		public object ActualMinValue { get { return MinValue; } }
		public object ActualMaxValue { get { return MaxValue; } }
	}
	public abstract partial class Axis2D {
		/// <summary>The range the axis shows: its visual range, or its whole range when none is set.</summary>
		public Range ActualVisualRange { get { return VisualRange ?? WholeRange ?? new Range(); } }
	}
}

namespace DevExpress.Xpf.RichEdit {
	public partial class RichEditControl {
		RichEditDocument document;
		/// <summary>The control's document (its fields).</summary>
		public RichEditDocument Document { get { return document ?? (document = new RichEditDocument(this)); } }
		/// <summary>Raised when the document's fields are updated, so the host can recompute them.</summary>
		public event global::System.EventHandler FieldsUpdated;
		internal void RaiseFieldsUpdated() { var handler = FieldsUpdated; if(handler != null) handler(this, global::System.EventArgs.Empty); }
	}
	public class RichEditDocument {
		internal RichEditDocument(RichEditControl control) { Fields = new RichEditFieldCollection(control); }
		public RichEditFieldCollection Fields { get; private set; }
	}
	public class RichEditFieldCollection {
		readonly RichEditControl control;
		internal RichEditFieldCollection(RichEditControl control) { this.control = control; }
		/// <summary>Recomputes the document's fields (the control raises FieldsUpdated).</summary>
		public void Update() { control.RaiseFieldsUpdated(); }
	}
}

namespace DevExpress.Mvvm {
	public partial class ServiceContainer {
		/// <summary>Registers a service; a default service (yieldToParent) gives way to one of the same kind in the parent view model.</summary>
		public void RegisterService(object service, bool yieldToParent) {
			if(!yieldToParent) { RegisterService(service); return; }
			if(service == null) throw new global::System.ArgumentNullException("service");
			services.Remove(service);
			services.Add(service);
		}
	}
}

namespace DevExpress.Mvvm.POCO {
	public static partial class POCOViewModelExtensions {
		/// <summary>Whether the object is a WPF element shown in a designer.</summary>
		public static bool IsInDesignMode(object viewModel) {
			var element = viewModel as global::System.Windows.DependencyObject;
			return element != null && global::System.ComponentModel.DesignerProperties.GetIsInDesignMode(element);
		}
	}
}

namespace DevExpress.Xpf.Core.Native {
	public static partial class LayoutHelper {
		/// <summary>The first framework element with the name in the visual tree under root (root included), breadth first; null when none.</summary>
		public static global::System.Windows.FrameworkElement FindElementByName(global::System.Windows.DependencyObject root, string name) {
			if(root == null) return null;
			var queue = new global::System.Collections.Generic.Queue<global::System.Windows.DependencyObject>();
			queue.Enqueue(root);
			while(queue.Count > 0) {
				var current = queue.Dequeue();
				var element = current as global::System.Windows.FrameworkElement;
				if(element != null && element.Name == name) return element;
				int count = current is global::System.Windows.Media.Visual ? global::System.Windows.Media.VisualTreeHelper.GetChildrenCount(current) : 0;
				for(int i = 0; i < count; i++) queue.Enqueue(global::System.Windows.Media.VisualTreeHelper.GetChild(current, i));
			}
			return null;
		}
	}
}

namespace DevExpress.Xpf.Core {
	/// <summary>Message boxes owned by a WPF element's window.</summary>
	public static class DXMessageBox {
		public static global::System.Windows.MessageBoxResult Show(global::System.Windows.DependencyObject owner, string text, string caption, global::System.Windows.MessageBoxButton button) {
			var window = owner == null ? null : global::System.Windows.Window.GetWindow(owner);
			return window != null ? global::System.Windows.MessageBox.Show(window, text, caption, button) : global::System.Windows.MessageBox.Show(text, caption, button);
		}
	}
}

namespace DevExpress.Xpf {
	/// <summary>
	/// The controls library's licence check. No licence for the library is installed or can be had here, so every control counts as
	/// unlicensed: the check records it and writes the trial notice to the trace; it never reports a licence.
	/// </summary>
	public static class About {
		static readonly global::System.Collections.Generic.HashSet<global::System.Type> noticed = new global::System.Collections.Generic.HashSet<global::System.Type>();
		public static bool IsLicensed(global::System.Type controlType) { return false; }
		public static void CheckLicenseShowNagScreen(global::System.Type controlType) {
			lock(noticed) {
				if(!noticed.Add(controlType)) return;
			}
			global::System.Diagnostics.Trace.TraceWarning("{0}: no licence for the controls library is installed; the control runs as a trial.", controlType);
		}
	}
}

namespace DevExpress.Xpf.TreeMap {
	public enum LayoutDirection { TopLeftToBottomRight, TopRightToBottomLeft, BottomLeftToTopRight, BottomRightToTopLeft }
	/// <summary>How a treemap divides its area among items; Direction says which corner the largest item takes.</summary>
	public partial class TreeMapLayoutAlgorithmBase {
		public LayoutDirection Direction { get; set; }
	}
	/// <summary>Alternates horizontal and vertical slices level by level.</summary>
	public class SliceAndDiceLayoutAlgorithm : TreeMapLayoutAlgorithmBase { }
	/// <summary>Keeps the items' rectangles as square as it can.</summary>
	public class SquarifiedLayoutAlgorithm : TreeMapLayoutAlgorithmBase { }
	/// <summary>Lays the items out in stripes, keeping their order.</summary>
	public class StripedLayoutAlgorithm : TreeMapLayoutAlgorithmBase { }
	public partial class TreeMapItem {
		readonly global::System.Collections.Generic.List<TreeMapItem> children = new global::System.Collections.Generic.List<TreeMapItem>();
		public global::System.Collections.Generic.IList<TreeMapItem> Children { get { return children; } }
		/// <summary>Where the item is drawn in its control (empty until laid out).</summary>
		public global::System.Windows.Rect Bounds { get; set; }
	}
	/// <summary>The item under a point of a treemap (null when none).</summary>
	public class TreeMapHitInfo {
		public TreeMapHitInfo(TreeMapItem item) { TreeMapItem = item; }
		public TreeMapItem TreeMapItem { get; private set; }
		public bool InItem { get { return TreeMapItem != null; } }
	}
	public partial class TreeMapControl {
		public bool EnableHighlighting { get; set; } = true;
		/// <summary>The deepest item whose bounds hold the point.</summary>
		public TreeMapHitInfo CalcHitInfo(global::System.Windows.Point point) {
			TreeMapItem hit = null;
			var level = (global::System.Collections.Generic.IEnumerable<TreeMapItem>)Items;
			while(level != null) {
				TreeMapItem found = null;
				foreach(TreeMapItem item in level) if(item.Bounds.Contains(point)) { found = item; break; }
				if(found == null) break;
				hit = found; level = found.Children;
			}
			return new TreeMapHitInfo(hit);
		}
	}
}
