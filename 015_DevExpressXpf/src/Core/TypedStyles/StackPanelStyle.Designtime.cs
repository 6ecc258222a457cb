/*
 * Trigger extension for PositionStackPanel. It builds on StackPanelTriggerExtension, so it also
 * inherits that class's Orientation, and adds Index and Position. These forward to the inherited
 * GetValue/SetValue with PositionStackPanel's dependency properties and have no _Source forms.
 */
using System;
using DevExpress.Utils;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;


namespace DevExpress.Xpf.Core.TypedStyles {
	public class PositionStackPanelTriggerExtension : System.Windows.Controls.TypedStyles.StackPanelTriggerExtension {

		#region Properties
		#region Index
		[DXTypedStyleDescription(typeof(PositionStackPanel), "Index")]
		public int Index {
			get { return GetValue<int>(PositionStackPanel.IndexProperty, typeof(PositionStackPanel)); }
			set { SetValue(PositionStackPanel.IndexProperty, value); }
		}
		#endregion
		#region Position
		[DXTypedStyleDescription(typeof(PositionStackPanel), "Position")]
		public StackPanelElementPosition Position {
			get { return GetValue<StackPanelElementPosition>(PositionStackPanel.PositionProperty, typeof(PositionStackPanel)); }
			set { SetValue(PositionStackPanel.PositionProperty, value); }
		}
		#endregion
		#endregion
	}
}
