/*
 * Adds a typed IsMainMenu wrapper to MenuBaseTriggerExtension. Reads use GetValue<bool> with
 * typeof(Menu), and writes use SetValue, both with Menu.IsMainMenuProperty.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;

namespace System.Windows.Controls.TypedStyles
{
	/// <summary>
	/// There is no IsMainMenu_Source member here, so only a literal bool can be given.
	/// </summary>
	public class MenuTriggerExtension : Primitives.TypedStyles.MenuBaseTriggerExtension
	{
		#region ========= DP Wrappers =========
		[ComponentModel.Description(@" Gets or sets a value that indicates whether this ""System.Windows.Controls.Menu""  receives a main menu activation notification.  ")]
		public bool IsMainMenu
		{
			get { return GetValue<bool>(Menu.IsMainMenuProperty, typeof(Menu)); }
			set { SetValue(Menu.IsMainMenuProperty, value); }
		}
		#endregion
	}
}
