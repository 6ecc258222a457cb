/*
 * Declares a trigger extension for ToolBarOverflowPanel that adds WrapWidth to the inherited
 * PanelTriggerExtension members. It has a value property only, read with GetValue<double> against
 * ToolBarOverflowPanel and written with SetValue, with no _Source form.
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
using System.Windows.Controls;

namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Unlike ToolBarOverflowPanelStyle, this class does not override GetTargetType.
	/// </summary>
	public class ToolBarOverflowPanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
		///<summary>
		///Gets or sets the recommended width for an overflow <see cref="System.Windows.Controls.ToolBar"/>  before items flow to the next line.  
		///</summary>
		[Description("Gets or sets the recommended width for an overflow \"System.Windows.Controls.ToolBar\"  before items flow to the next line.  ")]
		public double WrapWidth { get { return GetValue<double>(System.Windows.Controls.Primitives.ToolBarOverflowPanel.WrapWidthProperty, typeof(System.Windows.Controls.Primitives.ToolBarOverflowPanel)); } set { SetValue(System.Windows.Controls.Primitives.ToolBarOverflowPanel.WrapWidthProperty, value); } }
	}
}
