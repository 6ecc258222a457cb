/*
 * Lets a style or trigger set the bool ContextMenuManager.HasDXContextMenu property through a
 * typed member. The style also offers HasDXContextMenu_Source, which assigns the same property
 * from a markup extension through GetSource_ and SetSource.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Bars;
namespace DevExpress.Xpf.Bars.TypedStyles {
	public class ContextMenuManagerStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(ContextMenuManager), "HasDXContextMenu")]
		public bool HasDXContextMenu {
			get { return GetValue<bool>(ContextMenuManager.HasDXContextMenuProperty, typeof(ContextMenuManager)); }
			set { SetValue(ContextMenuManager.HasDXContextMenuProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ContextMenuManager), "HasDXContextMenu")]
		public MarkupExtension HasDXContextMenu_Source {
			get { return GetSource_(ContextMenuManager.HasDXContextMenuProperty); }
			set { SetSource(ContextMenuManager.HasDXContextMenuProperty, value); }
		}
	}

	/// <summary>
	/// Trigger counterpart exposing only the literal bool form of HasDXContextMenu.
	/// </summary>
	public class ContextMenuManagerTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(ContextMenuManager), "HasDXContextMenu")]
		public bool HasDXContextMenu {
			get { return GetValue<bool>(ContextMenuManager.HasDXContextMenuProperty, typeof(ContextMenuManager)); }
			set { SetValue(ContextMenuManager.HasDXContextMenuProperty, value); }
		}
	}
}
