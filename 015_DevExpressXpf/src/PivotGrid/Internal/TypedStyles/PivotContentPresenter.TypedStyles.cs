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
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.Internal.PivotContentPresenter child types.</summary>
	public class PivotContentPresenterStyle : ContentPresenterStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(PivotContentPresenter);
		}
		public PivotContentPresenterStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.Internal.PivotContentPresenter child types being in the specific state.</summary>
	public class PivotContentPresenterTriggerExtension : ContentPresenterTriggerExtension
	{
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemContentPresenter child types.</summary>
	public class ScrollableAreaItemContentPresenterStyle : PivotContentPresenterStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(ScrollableAreaItemContentPresenter);
		}
		public ScrollableAreaItemContentPresenterStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemContentPresenter child types being in the specific state.</summary>
	public class ScrollableAreaItemContentPresenterTriggerExtension : PivotContentPresenterTriggerExtension
	{
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.Internal.FieldDataValueContentPresenter child types.</summary>
	public class FieldDataValueContentPresenterStyle : ScrollableAreaItemContentPresenterStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(FieldDataValueContentPresenter);
		}
		public FieldDataValueContentPresenterStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.Internal.FieldDataValueContentPresenter child types being in the specific state.</summary>
	public class FieldDataValueContentPresenterTriggerExtension : ScrollableAreaItemContentPresenterTriggerExtension
	{
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.Internal.FieldDataCellContentPresenter child types.</summary>
	public class FieldDataCellContentPresenterStyle : ScrollableAreaItemContentPresenterStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(FieldDataCellContentPresenter);
		}
		public FieldDataCellContentPresenterStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.Internal.FieldDataCellContentPresenter child types being in the specific state.</summary>
	public class FieldDataCellContentPresenterTriggerExtension : ScrollableAreaItemContentPresenterTriggerExtension
	{
	}
}
