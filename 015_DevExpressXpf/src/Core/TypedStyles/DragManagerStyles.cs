/*
 * Typed style and trigger wrappers over four DragManager properties: a mouse-move selection
 * predicate, a drop target factory and two Boolean flags. Both classes derive straight from the
 * base classes with no target type override, and each member passes the DragManager property field
 * and owner type to the base GetValue, SetValue, GetSource_ or SetSource. The style pairs every
 * value member with a MarkupExtension _Source member, and the trigger repeats only the value
 * members.
 */
using System;
using System.Windows.Input;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Core.TypedStyles {
	/// <summary>
	/// The class declares no target type of its own, so every call names the owner through
	/// typeof(DragManager).
	/// </summary>
	public class DragManagerStyle : TypedStyleBase {
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "AllowMouseMoveSelectionFunc")]
		public Func<MouseEventArgs, Boolean> AllowMouseMoveSelectionFunc {
			// The value is a delegate that takes MouseEventArgs and returns Boolean. It is stored
			// as a property value, and nothing in these wrappers invokes it.
			get { return GetValue<Func<MouseEventArgs, Boolean>>(DragManager.AllowMouseMoveSelectionFuncProperty, typeof(DragManager));  }
			set { SetValue(DragManager.AllowMouseMoveSelectionFuncProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "AllowMouseMoveSelectionFunc")]
		public System.Windows.Markup.MarkupExtension AllowMouseMoveSelectionFunc_Source {
			get { return GetSource_(DragManager.AllowMouseMoveSelectionFuncProperty);  }
			set { SetSource(DragManager.AllowMouseMoveSelectionFuncProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "DropTargetFactory")]
		public IDropTargetFactory DropTargetFactory {
			get { return GetValue<IDropTargetFactory>(DragManager.DropTargetFactoryProperty, typeof(DragManager));  }
			set { SetValue(DragManager.DropTargetFactoryProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "DropTargetFactory")]
		public System.Windows.Markup.MarkupExtension DropTargetFactory_Source {
			get { return GetSource_(DragManager.DropTargetFactoryProperty);  }
			set { SetSource(DragManager.DropTargetFactoryProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "IsDragging")]
		public Boolean IsDragging {
			// Assigning this Boolean writes DragManager.IsDraggingProperty through SetValue, the
			// same path the reference-typed members take; the value is boxed on the way.
			get { return GetValue<Boolean>(DragManager.IsDraggingProperty, typeof(DragManager));  }
			set { SetValue(DragManager.IsDraggingProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "IsDragging")]
		public System.Windows.Markup.MarkupExtension IsDragging_Source {
			get { return GetSource_(DragManager.IsDraggingProperty);  }
			set { SetSource(DragManager.IsDraggingProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "IsStartDragPlace")]
		public Boolean IsStartDragPlace {
			// Same Boolean pattern as IsDragging, bound to IsStartDragPlaceProperty.
			get { return GetValue<Boolean>(DragManager.IsStartDragPlaceProperty, typeof(DragManager));  }
			set { SetValue(DragManager.IsStartDragPlaceProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "IsStartDragPlace")]
		public System.Windows.Markup.MarkupExtension IsStartDragPlace_Source {
			get { return GetSource_(DragManager.IsStartDragPlaceProperty);  }
			set { SetSource(DragManager.IsStartDragPlaceProperty, value);  }
		}
	}
	/// <summary>
	/// Trigger side of DragManager: the same four value members with no _Source variants.
	/// </summary>
	public class DragManagerTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "AllowMouseMoveSelectionFunc")]
		public Func<MouseEventArgs, Boolean> AllowMouseMoveSelectionFunc {
			get { return GetValue<Func<MouseEventArgs, Boolean>>(DragManager.AllowMouseMoveSelectionFuncProperty, typeof(DragManager));  }
			set { SetValue(DragManager.AllowMouseMoveSelectionFuncProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "DropTargetFactory")]
		public IDropTargetFactory DropTargetFactory {
			get { return GetValue<IDropTargetFactory>(DragManager.DropTargetFactoryProperty, typeof(DragManager));  }
			set { SetValue(DragManager.DropTargetFactoryProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "IsDragging")]
		public Boolean IsDragging {
			get { return GetValue<Boolean>(DragManager.IsDraggingProperty, typeof(DragManager));  }
			set { SetValue(DragManager.IsDraggingProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DragManager), "IsStartDragPlace")]
		public Boolean IsStartDragPlace {
			get { return GetValue<Boolean>(DragManager.IsStartDragPlaceProperty, typeof(DragManager));  }
			set { SetValue(DragManager.IsStartDragPlaceProperty, value);  }
		}
	}
}
