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
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles
{
	/// <summary>Provides values that are used as custom Style settings for objects of the System.Windows.Controls.Panel child types.</summary>
	[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
	[Obsolete("DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell is obsolete now. Use DevExpress.Xpf.PivotGrid.DataAreaElement instead.", false)]
	public class ScrollableAreaCellStyle : ControlStyle
	{
		/// <summary>
		/// The base style reads the returned type as the style's target, so each derived style must
		/// override this, or its setters would be applied to ScrollableAreaCell.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(ScrollableAreaCell);
		}
		/// <summary>
		/// This Style Setter is designed to manage the System.Windows.Controls.Border.BorderThickness control's property value. Does not return a value.
		/// You should enter a System.Windows.Thickness value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "Border")]
		public System.Windows.Thickness Border
		{
			// The getter passes the owning type as well as the property, so the value can be read
			// back for that type; the setter stores a plain value.
			get { return this.GetValue<System.Windows.Thickness>(ScrollableAreaCell.BorderProperty, typeof(ScrollableAreaCell));}
			// Setting a plain value here and setting Border_Source both write to BorderProperty,
			// so whichever is set last decides what the style holds.
			set { SetValue(ScrollableAreaCell.BorderProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the System.Windows.Controls.Border.BorderThickness control's property value. Does not return a value.
		/// You should enter a System.Windows.Thickness value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "Border")]
		public System.Windows.Markup.MarkupExtension Border_Source
		{
			// The _Source form takes a markup extension, such as a binding or resource reference,
			// instead of a fixed Thickness, so the value can be resolved when the style is
			// applied.
			get { return GetSource_(ScrollableAreaCell.BorderProperty); }
			set { SetSource(ScrollableAreaCell.BorderProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsBottomMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsBottomMost")]
		public bool IsBottomMost
		{
			// The four IsXxxMost flags are separate properties, so a cell can be marked as lying
			// on more than one edge, for example both top-most and left-most in a corner.
			get { return this.GetValue<bool>(ScrollableAreaCell.IsBottomMostProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.IsBottomMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsBottomMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsBottomMost")]
		public System.Windows.Markup.MarkupExtension IsBottomMost_Source
		{
			get { return GetSource_(ScrollableAreaCell.IsBottomMostProperty); }
			set { SetSource(ScrollableAreaCell.IsBottomMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsLeftMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsLeftMost")]
		public bool IsLeftMost
		{
			get { return this.GetValue<bool>(ScrollableAreaCell.IsLeftMostProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.IsLeftMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsLeftMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsLeftMost")]
		public System.Windows.Markup.MarkupExtension IsLeftMost_Source
		{
			get { return GetSource_(ScrollableAreaCell.IsLeftMostProperty); }
			set { SetSource(ScrollableAreaCell.IsLeftMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsRightMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsRightMost")]
		public bool IsRightMost
		{
			get { return this.GetValue<bool>(ScrollableAreaCell.IsRightMostProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.IsRightMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsRightMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsRightMost")]
		public System.Windows.Markup.MarkupExtension IsRightMost_Source
		{
			get { return GetSource_(ScrollableAreaCell.IsRightMostProperty); }
			set { SetSource(ScrollableAreaCell.IsRightMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsTopMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsTopMost")]
		public bool IsTopMost
		{
			get { return this.GetValue<bool>(ScrollableAreaCell.IsTopMostProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.IsTopMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsTopMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsTopMost")]
		public System.Windows.Markup.MarkupExtension IsTopMost_Source
		{
			get { return GetSource_(ScrollableAreaCell.IsTopMostProperty); }
			set { SetSource(ScrollableAreaCell.IsTopMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.ValueItem control's property value. Does not return a value.
		/// You should enter a DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "ValueItem")]
		public ScrollableAreaItemBase ValueItem
		{
			// A null ValueItem is a valid reference value, so a style can clear the item as well
			// as assign one.
			get { return this.GetValue<ScrollableAreaItemBase>(ScrollableAreaCell.ValueItemProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.ValueItemProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.ValueItem control's property value. Does not return a value.
		/// You should enter a DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "ValueItem")]
		public System.Windows.Markup.MarkupExtension ValueItem_Source
		{
			get { return GetSource_(ScrollableAreaCell.ValueItemProperty); }
			set { SetSource(ScrollableAreaCell.ValueItemProperty, value); }
		}
		/// <summary>
		/// An explicit public parameterless constructor keeps the class creatable from markup.
		/// </summary>
		public ScrollableAreaCellStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the System.Windows.Controls.Panel child types being in the specific state.</summary>
	[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
	[Obsolete("DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell is obsolete now. Use DevExpress.Xpf.PivotGrid.DataAreaElement instead.", false)]
	public class ScrollableAreaCellTriggerExtension : ControlTriggerExtension
	{
		/// <summary>
		/// This Style Setter is designed to manage the System.Windows.Controls.Border.BorderThickness control's property value. Does not return a value.
		/// You should enter a System.Windows.Thickness value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "Border")]
		public System.Windows.Thickness Border
		{
			// This wraps the same BorderProperty as the style class, so a value set by a trigger
			// overrides the style's value while the trigger's state holds.
			get { return this.GetValue<System.Windows.Thickness>(ScrollableAreaCell.BorderProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.BorderProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsBottomMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsBottomMost")]
		public bool IsBottomMost
		{
			get { return this.GetValue<bool>(ScrollableAreaCell.IsBottomMostProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.IsBottomMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsLeftMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsLeftMost")]
		public bool IsLeftMost
		{
			get { return this.GetValue<bool>(ScrollableAreaCell.IsLeftMostProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.IsLeftMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsRightMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsRightMost")]
		public bool IsRightMost
		{
			get { return this.GetValue<bool>(ScrollableAreaCell.IsRightMostProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.IsRightMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.IsTopMost control's property value. Does not return a value.
		/// You should enter a System.Boolean value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "IsTopMost")]
		public bool IsTopMost
		{
			get { return this.GetValue<bool>(ScrollableAreaCell.IsTopMostProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.IsTopMostProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaCell.ValueItem control's property value. Does not return a value.
		/// You should enter a DevExpress.Xpf.PivotGrid.Internal.ScrollableAreaItemBase value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(ScrollableAreaCell), "ValueItem")]
		public ScrollableAreaItemBase ValueItem
		{
			get { return this.GetValue<ScrollableAreaItemBase>(ScrollableAreaCell.ValueItemProperty, typeof(ScrollableAreaCell));}
			set { SetValue(ScrollableAreaCell.ValueItemProperty, value); }
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the System.Windows.FrameworkElement child types.</summary>
	[Obsolete("DevExpress.Xpf.PivotGrid.Internal.CellElement is obsolete now. Use DevExpress.Xpf.PivotGrid.CellElement instead.", false), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
	public class CellElementStyle : ScrollableAreaCellStyle
	{
		/// <summary>
		/// This override is what stops the inherited setters from aiming at ScrollableAreaCell
		/// rather than CellElement.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(CellElement);
		}
		public CellElementStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the System.Windows.FrameworkElement child types being in the specific state.</summary>
	[Browsable(false), Obsolete("DevExpress.Xpf.PivotGrid.Internal.CellElement is obsolete now. Use DevExpress.Xpf.PivotGrid.CellElement instead.", false), EditorBrowsable(EditorBrowsableState.Never)]
	public class CellElementTriggerExtension : ScrollableAreaCellTriggerExtension
	{
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the System.Windows.FrameworkElement child types.</summary>
	[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), Obsolete("DevExpress.Xpf.PivotGrid.Internal.FieldValueCellElement is obsolete now. Use DevExpress.Xpf.PivotGrid.FieldValueElement instead.", false)]
	public class FieldValueCellElementStyle : ScrollableAreaCellStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(FieldValueCellElement);
		}
		public FieldValueCellElementStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the System.Windows.FrameworkElement child types being in the specific state.</summary>
	[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), Obsolete("DevExpress.Xpf.PivotGrid.Internal.FieldValueCellElement is obsolete now. Use DevExpress.Xpf.PivotGrid.FieldValueElement instead.", false)]
	public class FieldValueCellElementTriggerExtension : ScrollableAreaCellTriggerExtension
	{
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.FieldValueCellElement.GripperXVisibility control's property value. Does not return a value.
		/// You should enter a System.Windows.Visibility value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueCellElement), "GripperXVisibility")]
		public System.Windows.Visibility GripperXVisibility
		{
			// Both gripper properties take a Visibility, so Hidden and Collapsed remain distinct
			// values.
			get { return this.GetValue<System.Windows.Visibility>(FieldValueCellElement.GripperXVisibilityProperty, typeof(FieldValueCellElement));}
			set { SetValue(FieldValueCellElement.GripperXVisibilityProperty, value); }
		}
		/// <summary>
		/// This Style Setter is designed to manage the DevExpress.Xpf.PivotGrid.Internal.FieldValueCellElement.GripperYVisibility control's property value. Does not return a value.
		/// You should enter a System.Windows.Visibility value to this Style Setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(FieldValueCellElement), "GripperYVisibility")]
		public System.Windows.Visibility GripperYVisibility
		{
			get { return this.GetValue<System.Windows.Visibility>(FieldValueCellElement.GripperYVisibilityProperty, typeof(FieldValueCellElement));}
			set { SetValue(FieldValueCellElement.GripperYVisibilityProperty, value); }
		}
	}
}
