using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.PivotGrid;
using DevExpress.Xpf.PivotGrid.Internal;
using DevExpress.Xpf.TypedStyles;
using System;
namespace DevExpress.Xpf.PivotGrid.TypedStyles
{
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.LightweightCellElement child types.</summary>
	public class LightweightCellElementStyle : CellElementStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(LightweightCellElement);
		}
		public LightweightCellElementStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.LightweightCellElement child types being in the specific state.</summary>
	public class LightweightCellElementTriggerExtension : CellElementTriggerExtension
	{
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.LightweightCellElement.IsLightWeightMode control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(LightweightCellElement), "IsLightWeightMode")]
		public bool IsLightWeightMode
		{
			get { return this.GetValue<bool>(LightweightCellElement.IsLightWeightModeProperty, typeof(LightweightCellElement));}
			set { SetValue(LightweightCellElement.IsLightWeightModeProperty, value); }
		}
	}
}
