/*
 * Adds the Menu IsMainMenu property to MenuBaseStyle and reports Menu as the target type. The
 * property is exposed as a typed bool and as a MarkupExtension source. Both are keyed by
 * Menu.IsMainMenuProperty and go through the inherited value and source calls.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Controls.Primitives;

namespace System.Windows.Controls.TypedStyles
{
	public class MenuStyle : Primitives.TypedStyles.MenuBaseStyle
	{
		#region =========   Overrides   =========
		/// <summary>
		/// Returns Menu so all inherited MenuBase wrappers describe a Menu element.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(Menu);
		}
		#endregion
		#region ========= DP Wrappers =========
		/// <summary>
		/// In WPF, a Menu with IsMainMenu true is activated when the Alt or F10 key is pressed;
		/// false leaves that key to other handlers.
		/// </summary>
		[ComponentModel.Description(@" Gets or sets a value that indicates whether this ""System.Windows.Controls.Menu""  receives a main menu activation notification.  ")]
		public bool IsMainMenu
		{
			get { return GetValue<bool>(Menu.IsMainMenuProperty, typeof(Menu)); }
			set { SetValue(Menu.IsMainMenuProperty, value); }
		}
		[ComponentModel.Description(@" Gets or sets a value that indicates whether this ""System.Windows.Controls.Menu""  receives a main menu activation notification.  ")]
		public MarkupExtension IsMainMenu_Source
		{
			get { return GetSource_(Menu.IsMainMenuProperty); }
			set { SetSource(Menu.IsMainMenuProperty, value); }
		}
		#endregion
	}
}
