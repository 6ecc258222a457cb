/*
 * Style wrapper for PositionStackPanel. Through StackPanelStyle it inherits Orientation, which is
 * keyed on StackPanel's property, and it adds Index and Position, each with a _Source twin for
 * markup.
 */
using System;
using DevExpress.Utils;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Core.TypedStyles {
	public class PositionStackPanelStyle : System.Windows.Controls.TypedStyles.StackPanelStyle {
		protected override Type GetTargetType() {
			return typeof(PositionStackPanel);
		}

		#region Properties

		#region Index

		[DXTypedStyleDescription(typeof(PositionStackPanel), "Index")]
		public int Index {
			// Read as int through GetValue. The setter hands the value to SetValue without
			// checking any range.
			get { return GetValue<int>(PositionStackPanel.IndexProperty, typeof(PositionStackPanel)); }
			set { SetValue(PositionStackPanel.IndexProperty, value); }
		}

		[DXTypedStyleDescription(typeof(PositionStackPanel), "Index")]
		public MarkupExtension Index_Source
		{
			get { return GetSource_(PositionStackPanel.IndexProperty); }
			set { SetSource(PositionStackPanel.IndexProperty, value); }
		}

		#endregion

		#region Position

		[DXTypedStyleDescription(typeof(PositionStackPanel), "Position")]
		public StackPanelElementPosition Position {
			// Typed as StackPanelElementPosition; the members of that enum are not listed in this
			// code.
			get { return GetValue<StackPanelElementPosition>(PositionStackPanel.PositionProperty, typeof(PositionStackPanel)); }
			set { SetValue(PositionStackPanel.PositionProperty, value); }
		}

		[DXTypedStyleDescription(typeof(PositionStackPanel), "Position")]
		public MarkupExtension Position_Source
		{
			get { return GetSource_(PositionStackPanel.PositionProperty); }
			set { SetSource(PositionStackPanel.PositionProperty, value); }
		}

		#endregion

		#endregion
	}
}
