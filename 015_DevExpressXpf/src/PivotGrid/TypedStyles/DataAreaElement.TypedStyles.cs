using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.PivotGrid;
using DevExpress.Xpf.PivotGrid.Internal;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System;
namespace DevExpress.Xpf.PivotGrid.TypedStyles
{
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.DataAreaElement child types.</summary>
	public class DataAreaElementStyle : ControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(DataAreaElement);
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.DataAreaElement.ValueItem control's property value. Does not return a value.
		/// You should enter a DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataAreaElement), "ValueItem"), EditorBrowsable(EditorBrowsableState.Never)]
		public DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase ValueItem
		{
			get { return this.GetValue<DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase>(DataAreaElement.ValueItemProperty, typeof(DataAreaElement));}
			set { SetValue(DataAreaElement.ValueItemProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.DataAreaElement.ValueItem control's property value. Does not return a value.
		/// You should enter a DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataAreaElement), "ValueItem"), EditorBrowsable(EditorBrowsableState.Never)]
		public System.Windows.Markup.MarkupExtension ValueItem_Source
		{
			// Setting ValueItem_Source and setting ValueItem both write to
			// DataAreaElement.ValueItemProperty, so only one of them should be set.
			get { return GetSource_(DataAreaElement.ValueItemProperty); }
			set { SetSource(DataAreaElement.ValueItemProperty, value); }
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.DataAreaElement child types being in the specific state.</summary>
	public class DataAreaElementTriggerExtension : ControlTriggerExtension
	{
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.DataAreaElement.ValueItem control's property value. Does not return a value.
		/// You should enter a DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataAreaElement), "ValueItem"), EditorBrowsable(EditorBrowsableState.Never)]
		public DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase ValueItem
		{
			get { return this.GetValue<DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase>(DataAreaElement.ValueItemProperty, typeof(DataAreaElement));}
			set { SetValue(DataAreaElement.ValueItemProperty, value); }
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.CellElement child types.</summary>
	public class CellElementStyle : DataAreaElementStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(CellElement);
		}
		public CellElementStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.CellElement child types being in the specific state.</summary>
	public class CellElementTriggerExtension : DataAreaElementTriggerExtension
	{
	}
}
