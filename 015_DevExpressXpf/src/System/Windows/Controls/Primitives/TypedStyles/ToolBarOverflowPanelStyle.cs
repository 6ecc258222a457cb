/*
 * Defines a typed style for ToolBarOverflowPanel on top of PanelStyle, adding WrapWidth. The
 * double value form reads through GetValue with ToolBarOverflowPanel as owner and writes through
 * SetValue. The _Source form stores a MarkupExtension for the same WrapWidthProperty.
 * GetTargetType names the overflow panel.
 */
using DevExpress.Xpf.Markup;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.TypedStyles.Native;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles.Serialization;
using System;

namespace System.Windows.Controls.Primitives.TypedStyles {
	public class ToolBarOverflowPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
		protected override System.Type GetTargetType() {
			// This is also the owner type handed to the GetValue call for WrapWidth.
			return typeof(System.Windows.Controls.Primitives.ToolBarOverflowPanel);
		}
		///<summary>
		///Gets or sets the recommended width for an overflow <see cref="System.Windows.Controls.ToolBar"/>  before items flow to the next line.  
		///</summary>
		[Description("Gets or sets the recommended width for an overflow \"System.Windows.Controls.ToolBar\"  before items flow to the next line.  ")]
		public double WrapWidth { get { return GetValue<double>(System.Windows.Controls.Primitives.ToolBarOverflowPanel.WrapWidthProperty, typeof(System.Windows.Controls.Primitives.ToolBarOverflowPanel)); } set { SetValue(System.Windows.Controls.Primitives.ToolBarOverflowPanel.WrapWidthProperty, value); } }
		/// <summary>
		/// Source form of WrapWidth. The value form takes a literal width such as 200, while this
		/// member lets a binding or another extension supply WrapWidthProperty.
		/// </summary>
		[Description("Gets or sets the recommended width for an overflow \"System.Windows.Controls.ToolBar\"  before items flow to the next line.  ")]
		public MarkupExtension WrapWidth_Source { get { return GetSource_(System.Windows.Controls.Primitives.ToolBarOverflowPanel.WrapWidthProperty); } set { SetSource(System.Windows.Controls.Primitives.ToolBarOverflowPanel.WrapWidthProperty, value); } }
	}
}
