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
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.FieldValueElement child types.</summary>
	public class FieldValueElementStyle : DataAreaElementStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(FieldValueElement);
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.FieldValueElement.AllowHorizontalSizing control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueElement), "AllowHorizontalSizing")]
		public bool AllowHorizontalSizing
		{
			get { return this.GetValue<bool>(FieldValueElement.AllowHorizontalSizingProperty, typeof(FieldValueElement));}
			set { SetValue(FieldValueElement.AllowHorizontalSizingProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.FieldValueElement.AllowHorizontalSizing control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueElement), "AllowHorizontalSizing")]
		public System.Windows.Markup.MarkupExtension AllowHorizontalSizing_Source
		{
			get { return GetSource_(FieldValueElement.AllowHorizontalSizingProperty); }
			set { SetSource(FieldValueElement.AllowHorizontalSizingProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.FieldValueElement.AllowVerticalSizing control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueElement), "AllowVerticalSizing")]
		public bool AllowVerticalSizing
		{
			get { return this.GetValue<bool>(FieldValueElement.AllowVerticalSizingProperty, typeof(FieldValueElement));}
			set { SetValue(FieldValueElement.AllowVerticalSizingProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.FieldValueElement.AllowVerticalSizing control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueElement), "AllowVerticalSizing")]
		public System.Windows.Markup.MarkupExtension AllowVerticalSizing_Source
		{
			get { return GetSource_(FieldValueElement.AllowVerticalSizingProperty); }
			set { SetSource(FieldValueElement.AllowVerticalSizingProperty, value); }
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.FieldValueElement child types being in the specific state.</summary>
	public class FieldValueElementTriggerExtension : DataAreaElementTriggerExtension
	{
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.FieldValueElement.AllowHorizontalSizing control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueElement), "AllowHorizontalSizing")]
		public bool AllowHorizontalSizing
		{
			get { return this.GetValue<bool>(FieldValueElement.AllowHorizontalSizingProperty, typeof(FieldValueElement));}
			set { SetValue(FieldValueElement.AllowHorizontalSizingProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.FieldValueElement.AllowVerticalSizing control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueElement), "AllowVerticalSizing")]
		public bool AllowVerticalSizing
		{
			get { return this.GetValue<bool>(FieldValueElement.AllowVerticalSizingProperty, typeof(FieldValueElement));}
			set { SetValue(FieldValueElement.AllowVerticalSizingProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.FieldValueElement.ContentTemplate control's property value. Does not return a value.
		/// You should enter a System.Windows.Controls.ControlTemplate value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueElement), "ContentTemplate")]
		public System.Windows.Controls.ControlTemplate ContentTemplate
		{
			// The template is a ControlTemplate, not a DataTemplate, so a DataTemplate value does
			// not match this setter.
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(FieldValueElement.ContentTemplateProperty, typeof(FieldValueElement));}
			set { SetValue(FieldValueElement.ContentTemplateProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.FieldValueElement.GripperXVisibility control's property value. Does not return a value.
		/// You should enter a System.Windows.Visibility value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueElement), "GripperXVisibility")]
		public System.Windows.Visibility GripperXVisibility
		{
			get { return this.GetValue<System.Windows.Visibility>(FieldValueElement.GripperXVisibilityProperty, typeof(FieldValueElement));}
			set { SetValue(FieldValueElement.GripperXVisibilityProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.FieldValueElement.GripperYVisibility control's property value. Does not return a value.
		/// You should enter a System.Windows.Visibility value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueElement), "GripperYVisibility")]
		public System.Windows.Visibility GripperYVisibility
		{
			get { return this.GetValue<System.Windows.Visibility>(FieldValueElement.GripperYVisibilityProperty, typeof(FieldValueElement));}
			set { SetValue(FieldValueElement.GripperYVisibilityProperty, value); }
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.LightweightFieldValueElement child types.</summary>
	public class LightweightFieldValueElementStyle : FieldValueElementStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(LightweightFieldValueElement);
		}
		public LightweightFieldValueElementStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.LightweightFieldValueElement child types being in the specific state.</summary>
	public class LightweightFieldValueElementTriggerExtension : FieldValueElementTriggerExtension
	{
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.LightweightFieldValueElement.IsLightWeightMode control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(LightweightFieldValueElement), "IsLightWeightMode")]
		public bool IsLightWeightMode
		{
			get { return this.GetValue<bool>(LightweightFieldValueElement.IsLightWeightModeProperty, typeof(LightweightFieldValueElement));}
			set { SetValue(LightweightFieldValueElement.IsLightWeightModeProperty, value); }
		}
	}
}
