using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.PivotGrid;
using DevExpress.Xpf.PivotGrid.Internal;
using DevExpress.Xpf.TypedStyles;
using System;
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles
{
	/// <summary>Provides values that are used as custom Style settings for objects of the System.Windows.Controls.Panel child types.</summary>
	public class ScrollableAreaPresenterStyle : PanelStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(ScrollableAreaPresenter);
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.IsChild control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "IsChild")]
		public bool IsChild
		{
			get { return this.GetValue<bool>(ScrollableAreaPresenter.IsChildProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.IsChildProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.IsChild control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "IsChild")]
		public System.Windows.Markup.MarkupExtension IsChild_Source
		{
			get { return GetSource_(ScrollableAreaPresenter.IsChildProperty); }
			set { SetSource(ScrollableAreaPresenter.IsChildProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.ItemTemplate control's property value. Does not return a value.
		/// You should enter a System.Windows.Controls.ControlTemplate value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "ItemTemplate")]
		public System.Windows.Controls.ControlTemplate ItemTemplate
		{
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(ScrollableAreaPresenter.ItemTemplateProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.ItemTemplateProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.ItemTemplate control's property value. Does not return a value.
		/// You should enter a System.Windows.Controls.ControlTemplate value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "ItemTemplate")]
		public System.Windows.Markup.MarkupExtension ItemTemplate_Source
		{
			get { return GetSource_(ScrollableAreaPresenter.ItemTemplateProperty); }
			set { SetSource(ScrollableAreaPresenter.ItemTemplateProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.Left control's property value. Does not return a value.
		/// You should enter a System.Int32 value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "Left")]
		public int Left
		{
			get { return this.GetValue<int>(ScrollableAreaPresenter.LeftProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.LeftProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.Left control's property value. Does not return a value.
		/// You should enter a System.Int32 value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "Left")]
		public System.Windows.Markup.MarkupExtension Left_Source
		{
			get { return GetSource_(ScrollableAreaPresenter.LeftProperty); }
			set { SetSource(ScrollableAreaPresenter.LeftProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.LeftOffset control's property value. Does not return a value.
		/// You should enter a System.Double value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "LeftOffset")]
		public double LeftOffset
		{
			// LeftOffset and Left are separate properties, so setting one leaves the other
			// unchanged.
			get { return this.GetValue<double>(ScrollableAreaPresenter.LeftOffsetProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.LeftOffsetProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.LeftOffset control's property value. Does not return a value.
		/// You should enter a System.Double value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "LeftOffset")]
		public System.Windows.Markup.MarkupExtension LeftOffset_Source
		{
			get { return GetSource_(ScrollableAreaPresenter.LeftOffsetProperty); }
			set { SetSource(ScrollableAreaPresenter.LeftOffsetProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.Top control's property value. Does not return a value.
		/// You should enter a System.Int32 value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "Top")]
		public int Top
		{
			get { return this.GetValue<int>(ScrollableAreaPresenter.TopProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.TopProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.Top control's property value. Does not return a value.
		/// You should enter a System.Int32 value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "Top")]
		public System.Windows.Markup.MarkupExtension Top_Source
		{
			get { return GetSource_(ScrollableAreaPresenter.TopProperty); }
			set { SetSource(ScrollableAreaPresenter.TopProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.TopOffset control's property value. Does not return a value.
		/// You should enter a System.Double value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "TopOffset")]
		public double TopOffset
		{
			get { return this.GetValue<double>(ScrollableAreaPresenter.TopOffsetProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.TopOffsetProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.TopOffset control's property value. Does not return a value.
		/// You should enter a System.Double value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "TopOffset")]
		public System.Windows.Markup.MarkupExtension TopOffset_Source
		{
			get { return GetSource_(ScrollableAreaPresenter.TopOffsetProperty); }
			set { SetSource(ScrollableAreaPresenter.TopOffsetProperty, value); }
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the System.Windows.Controls.Panel child types being in the specific state.</summary>
	public class ScrollableAreaPresenterTriggerExtension : PanelTriggerExtension
	{
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.IsChild control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "IsChild")]
		public bool IsChild
		{
			// The trigger version has no _Source forms, so values set while a state holds must be
			// fixed values and cannot come from bindings.
			get { return this.GetValue<bool>(ScrollableAreaPresenter.IsChildProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.IsChildProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.ItemTemplate control's property value. Does not return a value.
		/// You should enter a System.Windows.Controls.ControlTemplate value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "ItemTemplate")]
		public System.Windows.Controls.ControlTemplate ItemTemplate
		{
			get { return this.GetValue<System.Windows.Controls.ControlTemplate>(ScrollableAreaPresenter.ItemTemplateProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.ItemTemplateProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.Left control's property value. Does not return a value.
		/// You should enter a System.Int32 value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "Left")]
		public int Left
		{
			get { return this.GetValue<int>(ScrollableAreaPresenter.LeftProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.LeftProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.LeftOffset control's property value. Does not return a value.
		/// You should enter a System.Double value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "LeftOffset")]
		public double LeftOffset
		{
			get { return this.GetValue<double>(ScrollableAreaPresenter.LeftOffsetProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.LeftOffsetProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.Top control's property value. Does not return a value.
		/// You should enter a System.Int32 value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "Top")]
		public int Top
		{
			get { return this.GetValue<int>(ScrollableAreaPresenter.TopProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.TopProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaPresenter.TopOffset control's property value. Does not return a value.
		/// You should enter a System.Double value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaPresenter), "TopOffset")]
		public double TopOffset
		{
			get { return this.GetValue<double>(ScrollableAreaPresenter.TopOffsetProperty, typeof(ScrollableAreaPresenter));}
			set { SetValue(ScrollableAreaPresenter.TopOffsetProperty, value); }
		}
	}
}
