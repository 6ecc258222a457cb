/*
 * Exposes MenuBase's UsesItemContainerTemplate setting to typed styles and triggers. MenuBaseStyle
 * can set it as a plain value or through a markup extension, while MenuBaseTriggerExtension only
 * takes a plain value. Both use the same LocalProperties key.
 */
namespace System.Windows.Controls.Primitives.TypedStyles {
	using System;
	using System.Windows.Controls;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Controls.TypedStyles;
	
	public class MenuBaseStyle : ItemsControlStyle {
		/// <summary>
		/// ContextMenuStyle overrides this to return ContextMenu.
		/// </summary>
		protected override Type GetTargetType() { return typeof(MenuBase); }
		public bool UsesItemContainerTemplate {
			get { return GetValue<bool>(LocalProperties.MenuBase_UsesItemContainerTemplate.Value, typeof(MenuBase)); }
			set { SetValue(LocalProperties.MenuBase_UsesItemContainerTemplate.Value, value); }
		}
		/// <summary>
		/// Stores a markup extension under the same key, in place of a literal value.
		/// </summary>
		public MarkupExtension UsesItemContainerTemplate_Source {
			get { return GetSource_(LocalProperties.MenuBase_UsesItemContainerTemplate.Value); }
			set { SetSource(LocalProperties.MenuBase_UsesItemContainerTemplate.Value, value); }
		}
		public MenuBaseStyle() { }
	}
	public class MenuBaseTriggerExtension : ItemsControlTriggerExtension {
		public bool UsesItemContainerTemplate {
			get { return GetValue<bool>(LocalProperties.MenuBase_UsesItemContainerTemplate.Value, typeof(MenuBase)); }
			set { SetValue(LocalProperties.MenuBase_UsesItemContainerTemplate.Value, value); }
		}
		public MenuBaseTriggerExtension() : base() { }
	}
}
