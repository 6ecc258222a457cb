/*
 * Typed, strongly named wrappers that let the grid's master-detail elements and one drag-and-drop
 * helper be styled and triggered through ordinary CLR properties instead of string-keyed setters.
 * Each style class overrides GetTargetType to name the grid type it targets, and inherited style
 * classes narrow that target while keeping every property their bases expose. Property accessors
 * hand the owning element's dependency property and owner type to the base GetValue/SetValue, or
 * GetSource_/SetSource for the MarkupExtension-typed "_Source" twins. Trigger extension classes
 * mirror the same hierarchy with the typed properties only, so a condition can test the same
 * values a style sets.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.TypedStyles;
using DXGrid = DevExpress.Xpf.Grid;
using System.Windows.Controls;
using System.ComponentModel;
using DevExpress.Xpf.Data;
using System.Windows.Data;
using System.Windows.Markup;

namespace DevExpress.Xpf.Grid.TypedStyles
{
	/// <summary>
	/// Style wrapper whose only addition over DataViewBaseStyle is the narrower target type; every
	/// settable property comes from the base class.
	/// </summary>
	public class GridDataViewBaseStyle : DataViewBaseStyle
	{

		/// <summary>
		/// The returned Type is what the base style machinery receives as the target, so changing
		/// it retargets the style without touching any property accessor.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.GridDataViewBase);
		}
	}
	/// <summary>
	/// Trigger counterpart with no members of its own; it inherits all conditions from
	/// DataViewBaseTriggerExtension and declares no target type.
	/// </summary>
	public class GridDataViewBaseTriggerExtension : DataViewBaseTriggerExtension { }
	/// <summary>
	/// Style for DetailRowControlBase built on the ContentControl typed style, so inherited
	/// ContentControl properties remain available next to MasterRowData.
	/// </summary>
	public class DetailRowControlBaseStyle : System.Windows.Controls.TypedStyles.ContentControlStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.DetailRowControlBase);
		}

		/// <summary>
		/// The getter passes both the dependency property and its owner type to GetValue, and the
		/// setter forwards the value unchanged; the attribute records the same owner type and the
		/// property name as a string.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailRowControlBase), "MasterRowData")]
		public DevExpress.Xpf.Grid.RowData MasterRowData
		{
			get { return GetValue<DevExpress.Xpf.Grid.RowData>(DevExpress.Xpf.Grid.DetailRowControlBase.MasterRowDataProperty, typeof(DevExpress.Xpf.Grid.DetailRowControlBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailRowControlBase.MasterRowDataProperty, value); }
		}

		/// <summary>
		/// Stores a markup extension rather than a literal RowData for the same dependency
		/// property, so a Binding, which in WPF derives from MarkupExtension, can supply the value;
		/// GetSource_ reads back whatever was stored.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailRowControlBase), "MasterRowData")]
		public System.Windows.Markup.MarkupExtension MasterRowData_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailRowControlBase.MasterRowDataProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailRowControlBase.MasterRowDataProperty, value); }
		}
	}
	/// <summary>
	/// Trigger extension for DetailRowControlBase; it exposes MasterRowData as a typed condition
	/// value but has no _Source form, so conditions compare against a concrete RowData.
	/// </summary>
	public class DetailRowControlBaseTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension
	{

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailRowControlBase), "MasterRowData")]
		public DevExpress.Xpf.Grid.RowData MasterRowData
		{
			get { return GetValue<DevExpress.Xpf.Grid.RowData>(DevExpress.Xpf.Grid.DetailRowControlBase.MasterRowDataProperty, typeof(DevExpress.Xpf.Grid.DetailRowControlBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailRowControlBase.MasterRowDataProperty, value); }
		}
	}
	/// <summary>
	/// Style for DetailRowContentPresenter layered on the ContentPresenter typed style rather than
	/// the ContentControl one, matching the presenter's own base type.
	/// </summary>
	public class DetailRowContentPresenterStyle : System.Windows.Controls.TypedStyles.ContentPresenterStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.DetailRowContentPresenter);
		}

		/// <summary>
		/// Same name and value type as the DetailRowControlBase wrapper, but keyed on
		/// DetailRowContentPresenter.MasterRowDataProperty and owner type, so the two wrappers
		/// address different dependency properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailRowContentPresenter), "MasterRowData")]
		public DevExpress.Xpf.Grid.RowData MasterRowData
		{
			get { return GetValue<DevExpress.Xpf.Grid.RowData>(DevExpress.Xpf.Grid.DetailRowContentPresenter.MasterRowDataProperty, typeof(DevExpress.Xpf.Grid.DetailRowContentPresenter)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailRowContentPresenter.MasterRowDataProperty, value); }
		}

		/// <summary>
		/// Markup-extension twin of the presenter's MasterRowData; setting it routes through
		/// SetSource for DetailRowContentPresenter.MasterRowDataProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailRowContentPresenter), "MasterRowData")]
		public System.Windows.Markup.MarkupExtension MasterRowData_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailRowContentPresenter.MasterRowDataProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailRowContentPresenter.MasterRowDataProperty, value); }
		}
	}
	/// <summary>
	/// Trigger extension for the presenter, built on the ContentPresenter trigger base so presenter
	/// and MasterRowData conditions sit together.
	/// </summary>
	public class DetailRowContentPresenterTriggerExtension : System.Windows.Controls.TypedStyles.ContentPresenterTriggerExtension
	{

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailRowContentPresenter), "MasterRowData")]
		public DevExpress.Xpf.Grid.RowData MasterRowData
		{
			get { return GetValue<DevExpress.Xpf.Grid.RowData>(DevExpress.Xpf.Grid.DetailRowContentPresenter.MasterRowDataProperty, typeof(DevExpress.Xpf.Grid.DetailRowContentPresenter)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailRowContentPresenter.MasterRowDataProperty, value); }
		}
	}
	/// <summary>
	/// Inherits MasterRowData and its _Source twin from DetailRowControlBaseStyle and only
	/// retargets the style at EmptyDetailRowControl.
	/// </summary>
	public class EmptyDetailRowControlStyle : DetailRowControlBaseStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.EmptyDetailRowControl);
		}
	}
	/// <summary>
	/// Adds nothing beyond DetailRowControlBaseTriggerExtension, so its only grid-specific
	/// condition is the inherited MasterRowData.
	/// </summary>
	public class EmptyDetailRowControlTriggerExtension : DetailRowControlBaseTriggerExtension { }
	/// <summary>
	/// Extends the detail-row style, so a header style can set MasterRowData, inherited from
	/// DetailRowControlBaseStyle, alongside the three header properties declared here.
	/// </summary>
	public class DetailHeaderControlBaseStyle : DetailRowControlBaseStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase);
		}

		/// <summary>
		/// Keyed on DetailHeaderControlBase.DetailDescriptorProperty with that type as owner; the
		/// value type is DetailDescriptorBase, so any descriptor subclass is accepted.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase), "DetailDescriptor")]
		public DevExpress.Xpf.Grid.DetailDescriptorBase DetailDescriptor
		{
			get { return GetValue<DevExpress.Xpf.Grid.DetailDescriptorBase>(DevExpress.Xpf.Grid.DetailHeaderControlBase.DetailDescriptorProperty, typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailHeaderControlBase.DetailDescriptorProperty, value); }
		}

		/// <summary>
		/// Lets the header's descriptor come from a markup extension such as a Binding instead of a
		/// fixed DetailDescriptorBase instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase), "DetailDescriptor")]
		public System.Windows.Markup.MarkupExtension DetailDescriptor_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailHeaderControlBase.DetailDescriptorProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailHeaderControlBase.DetailDescriptorProperty, value); }
		}

		/// <summary>
		/// Boolean wrapper over DetailHeaderControlBase.ShowBottomLineProperty; the setter boxes
		/// the bool into SetValue exactly as given.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase), "ShowBottomLine")]
		public bool ShowBottomLine
		{
			get { return GetValue<bool>(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowBottomLineProperty, typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowBottomLineProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of ShowBottomLine, letting the flag be bound instead of fixed.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase), "ShowBottomLine")]
		public System.Windows.Markup.MarkupExtension ShowBottomLine_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowBottomLineProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowBottomLineProperty, value); }
		}

		/// <summary>
		/// Boolean wrapper over DetailHeaderControlBase.ShowLastDetailMarginProperty, read and
		/// written the same way as ShowBottomLine.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase), "ShowLastDetailMargin")]
		public bool ShowLastDetailMargin
		{
			get { return GetValue<bool>(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowLastDetailMarginProperty, typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowLastDetailMarginProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of ShowLastDetailMargin, stored through SetSource for the same
		/// property.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase), "ShowLastDetailMargin")]
		public System.Windows.Markup.MarkupExtension ShowLastDetailMargin_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowLastDetailMarginProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowLastDetailMarginProperty, value); }
		}
	}
	/// <summary>
	/// Inherits MasterRowData from the detail-row trigger and adds typed conditions for the three
	/// header properties, none with a _Source form.
	/// </summary>
	public class DetailHeaderControlBaseTriggerExtension : DetailRowControlBaseTriggerExtension
	{

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase), "DetailDescriptor")]
		public DevExpress.Xpf.Grid.DetailDescriptorBase DetailDescriptor
		{
			get { return GetValue<DevExpress.Xpf.Grid.DetailDescriptorBase>(DevExpress.Xpf.Grid.DetailHeaderControlBase.DetailDescriptorProperty, typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailHeaderControlBase.DetailDescriptorProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase), "ShowBottomLine")]
		public bool ShowBottomLine
		{
			get { return GetValue<bool>(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowBottomLineProperty, typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowBottomLineProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase), "ShowLastDetailMargin")]
		public bool ShowLastDetailMargin
		{
			get { return GetValue<bool>(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowLastDetailMarginProperty, typeof(DevExpress.Xpf.Grid.DetailHeaderControlBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailHeaderControlBase.ShowLastDetailMarginProperty, value); }
		}
	}
	/// <summary>
	/// Retargets the header style at DetailTabHeadersControlBase; MasterRowData, DetailDescriptor,
	/// ShowBottomLine and ShowLastDetailMargin, with their _Source twins, all come from the
	/// inheritance chain.
	/// </summary>
	public class DetailTabHeadersControlBaseStyle : DetailHeaderControlBaseStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.DetailTabHeadersControlBase);
		}
	}
	/// <summary>
	/// Empty subclass giving DetailTabHeadersControlBase its own trigger class name while reusing
	/// every header condition.
	/// </summary>
	public class DetailTabHeadersControlBaseTriggerExtension : DetailHeaderControlBaseTriggerExtension { }
	/// <summary>
	/// Style for DetailControlPartContainer built on the plain Control typed style; it does not
	/// derive from the detail-row styles, so MasterRowData is not available here.
	/// </summary>
	public class DetailControlPartContainerStyle : System.Windows.Controls.TypedStyles.ControlStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.DetailControlPartContainer);
		}

		/// <summary>
		/// Keyed on DetailControlPartContainer's own DetailDescriptorProperty, separate from the
		/// header control's property of the same name.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailControlPartContainer), "DetailDescriptor")]
		public DevExpress.Xpf.Grid.DetailDescriptorBase DetailDescriptor
		{
			get { return GetValue<DevExpress.Xpf.Grid.DetailDescriptorBase>(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailDescriptorProperty, typeof(DevExpress.Xpf.Grid.DetailControlPartContainer)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailDescriptorProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of the container's DetailDescriptor, stored via SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailControlPartContainer), "DetailDescriptor")]
		public System.Windows.Markup.MarkupExtension DetailDescriptor_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailDescriptorProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailDescriptorProperty, value); }
		}

		/// <summary>
		/// Takes a ControlTemplate, so a value assigned here must be a control template rather than
		/// a data template.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailControlPartContainer), "DetailPartTemplate")]
		public System.Windows.Controls.ControlTemplate DetailPartTemplate
		{
			get { return GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailPartTemplateProperty, typeof(DevExpress.Xpf.Grid.DetailControlPartContainer)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailPartTemplateProperty, value); }
		}

		/// <summary>
		/// Allows DetailPartTemplate to come from a markup extension such as a resource lookup,
		/// stored through SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailControlPartContainer), "DetailPartTemplate")]
		public System.Windows.Markup.MarkupExtension DetailPartTemplate_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailPartTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailPartTemplateProperty, value); }
		}

		/// <summary>
		/// Typed as DataViewBase, so any view derived from it can be assigned; the accessor passes
		/// DetailControlPartContainer as owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailControlPartContainer), "View")]
		public DevExpress.Xpf.Grid.DataViewBase View
		{
			get { return GetValue<DevExpress.Xpf.Grid.DataViewBase>(DevExpress.Xpf.Grid.DetailControlPartContainer.ViewProperty, typeof(DevExpress.Xpf.Grid.DetailControlPartContainer)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailControlPartContainer.ViewProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of View, commonly used when the view must be bound rather than
		/// assigned directly.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailControlPartContainer), "View")]
		public System.Windows.Markup.MarkupExtension View_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailControlPartContainer.ViewProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailControlPartContainer.ViewProperty, value); }
		}
	}
	/// <summary>
	/// Trigger extension for the part container with typed conditions on DetailDescriptor,
	/// DetailPartTemplate and View only.
	/// </summary>
	public class DetailControlPartContainerTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension
	{

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailControlPartContainer), "DetailDescriptor")]
		public DevExpress.Xpf.Grid.DetailDescriptorBase DetailDescriptor
		{
			get { return GetValue<DevExpress.Xpf.Grid.DetailDescriptorBase>(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailDescriptorProperty, typeof(DevExpress.Xpf.Grid.DetailControlPartContainer)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailDescriptorProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailControlPartContainer), "DetailPartTemplate")]
		public System.Windows.Controls.ControlTemplate DetailPartTemplate
		{
			get { return GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailPartTemplateProperty, typeof(DevExpress.Xpf.Grid.DetailControlPartContainer)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailControlPartContainer.DetailPartTemplateProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailControlPartContainer), "View")]
		public DevExpress.Xpf.Grid.DataViewBase View
		{
			get { return GetValue<DevExpress.Xpf.Grid.DataViewBase>(DevExpress.Xpf.Grid.DetailControlPartContainer.ViewProperty, typeof(DevExpress.Xpf.Grid.DetailControlPartContainer)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailControlPartContainer.ViewProperty, value); }
		}
	}
	/// <summary>
	/// Root style for detail descriptors, derived from DXFrameworkContentElementStyle, which fits a
	/// descriptor base that is a framework content element rather than a control.
	/// </summary>
	public class DetailDescriptorBaseStyle : DXFrameworkContentElementStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.DetailDescriptorBase);
		}

		/// <summary>
		/// DataTemplate wrapper over DetailDescriptorBase.ContentTemplateProperty; every descriptor
		/// style below inherits it.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "ContentTemplate")]
		public System.Windows.DataTemplate ContentTemplate
		{
			get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DetailDescriptorBase.ContentTemplateProperty, typeof(DevExpress.Xpf.Grid.DetailDescriptorBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailDescriptorBase.ContentTemplateProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of ContentTemplate, stored with SetSource for the same property.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "ContentTemplate")]
		public System.Windows.Markup.MarkupExtension ContentTemplate_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailDescriptorBase.ContentTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailDescriptorBase.ContentTemplateProperty, value); }
		}

		/// <summary>
		/// Parallel to ContentTemplate but keyed on HeaderContentTemplateProperty; both take
		/// System.Windows.DataTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "HeaderContentTemplate")]
		public System.Windows.DataTemplate HeaderContentTemplate
		{
			get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DetailDescriptorBase.HeaderContentTemplateProperty, typeof(DevExpress.Xpf.Grid.DetailDescriptorBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailDescriptorBase.HeaderContentTemplateProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of HeaderContentTemplate.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "HeaderContentTemplate")]
		public System.Windows.Markup.MarkupExtension HeaderContentTemplate_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailDescriptorBase.HeaderContentTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailDescriptorBase.HeaderContentTemplateProperty, value); }
		}

		/// <summary>
		/// Thickness is a struct, so reading Margin returns a copy and the getter yields a value
		/// rather than null; for example, a style can set new Thickness(0, 4, 0, 4) here.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "Margin")]
		public System.Windows.Thickness Margin
		{
			get { return GetValue<System.Windows.Thickness>(DevExpress.Xpf.Grid.DetailDescriptorBase.MarginProperty, typeof(DevExpress.Xpf.Grid.DetailDescriptorBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailDescriptorBase.MarginProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of Margin, letting the thickness come from a resource or Binding.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "Margin")]
		public System.Windows.Markup.MarkupExtension Margin_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailDescriptorBase.MarginProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailDescriptorBase.MarginProperty, value); }
		}

		/// <summary>
		/// Boolean wrapper over DetailDescriptorBase.ShowHeaderProperty, inherited by every
		/// descriptor style in this file.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "ShowHeader")]
		public bool ShowHeader
		{
			get { return GetValue<bool>(DevExpress.Xpf.Grid.DetailDescriptorBase.ShowHeaderProperty, typeof(DevExpress.Xpf.Grid.DetailDescriptorBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailDescriptorBase.ShowHeaderProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of ShowHeader, stored via SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "ShowHeader")]
		public System.Windows.Markup.MarkupExtension ShowHeader_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DetailDescriptorBase.ShowHeaderProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DetailDescriptorBase.ShowHeaderProperty, value); }
		}
	}
	/// <summary>
	/// Trigger base for descriptors, offering typed conditions on ContentTemplate,
	/// HeaderContentTemplate, Margin and ShowHeader, built on the DXFrameworkContentElement
	/// trigger.
	/// </summary>
	public class DetailDescriptorBaseTriggerExtension : DXFrameworkContentElementTriggerExtension
	{

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "ContentTemplate")]
		public System.Windows.DataTemplate ContentTemplate
		{
			get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DetailDescriptorBase.ContentTemplateProperty, typeof(DevExpress.Xpf.Grid.DetailDescriptorBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailDescriptorBase.ContentTemplateProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "HeaderContentTemplate")]
		public System.Windows.DataTemplate HeaderContentTemplate
		{
			get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Grid.DetailDescriptorBase.HeaderContentTemplateProperty, typeof(DevExpress.Xpf.Grid.DetailDescriptorBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailDescriptorBase.HeaderContentTemplateProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "Margin")]
		public System.Windows.Thickness Margin
		{
			get { return GetValue<System.Windows.Thickness>(DevExpress.Xpf.Grid.DetailDescriptorBase.MarginProperty, typeof(DevExpress.Xpf.Grid.DetailDescriptorBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailDescriptorBase.MarginProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DetailDescriptorBase), "ShowHeader")]
		public bool ShowHeader
		{
			get { return GetValue<bool>(DevExpress.Xpf.Grid.DetailDescriptorBase.ShowHeaderProperty, typeof(DevExpress.Xpf.Grid.DetailDescriptorBase)); }
			set { SetValue(DevExpress.Xpf.Grid.DetailDescriptorBase.ShowHeaderProperty, value); }
		}
	}
	/// <summary>
	/// Narrows the descriptor style to DataControlDetailDescriptor and adds the properties that tie
	/// a detail to a child data control and its rows.
	/// </summary>
	public class DataControlDetailDescriptorStyle : DetailDescriptorBaseStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor);
		}

		/// <summary>
		/// The Category attribute from System.ComponentModel groups this property under
		/// "Master-Detail" in property browsers; the value is any DataControlBase.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "DataControl")]
		[Category("Master-Detail")]
		public DevExpress.Xpf.Grid.DataControlBase DataControl
		{
			get { return GetValue<DevExpress.Xpf.Grid.DataControlBase>(DevExpress.Xpf.Grid.DataControlDetailDescriptor.DataControlProperty, typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.DataControlDetailDescriptor.DataControlProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of DataControl, grouped under the same category.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "DataControl")]
		[Category("Master-Detail")]
		public System.Windows.Markup.MarkupExtension DataControl_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DataControlDetailDescriptor.DataControlProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DataControlDetailDescriptor.DataControlProperty, value); }
		}

		/// <summary>
		/// A string keyed on ItemsSourcePathProperty; the setter stores the text as given, without
		/// checks in this wrapper.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "ItemsSourcePath")]
		[Category("Master-Detail")]
		public string ItemsSourcePath
		{
			get { return GetValue<string>(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourcePathProperty, typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourcePathProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of ItemsSourcePath, carrying the same "Master-Detail" category.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "ItemsSourcePath")]
		[Category("Master-Detail")]
		public System.Windows.Markup.MarkupExtension ItemsSourcePath_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourcePathProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourcePathProperty, value); }
		}

		/// <summary>
		/// Takes an IValueConverter for ItemsSourceValueConverterProperty; unlike its neighbours it
		/// carries no Category attribute, so property browsers do not group it under
		/// "Master-Detail".
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "ItemsSourceValueConverter")]
		public System.Windows.Data.IValueConverter ItemsSourceValueConverter
		{
			get { return GetValue<System.Windows.Data.IValueConverter>(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourceValueConverterProperty, typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourceValueConverterProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of ItemsSourceValueConverter, letting the converter come from a
		/// resource.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "ItemsSourceValueConverter")]
		public System.Windows.Markup.MarkupExtension ItemsSourceValueConverter_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourceValueConverterProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourceValueConverterProperty, value); }
		}

		/// <summary>
		/// A string keyed on ParentPathProperty, stored and read the same way as ItemsSourcePath.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "ParentPath")]
		[Category("Master-Detail")]
		public string ParentPath
		{
			get { return GetValue<string>(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ParentPathProperty, typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ParentPathProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of ParentPath, in the "Master-Detail" category.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "ParentPath")]
		[Category("Master-Detail")]
		public System.Windows.Markup.MarkupExtension ParentPath_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ParentPathProperty); }
			set { SetSource(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ParentPathProperty, value); }
		}
	}
	/// <summary>
	/// Inherits the base descriptor conditions and adds typed conditions for DataControl,
	/// ItemsSourcePath, ItemsSourceValueConverter and ParentPath.
	/// </summary>
	public class DataControlDetailDescriptorTriggerExtension : DetailDescriptorBaseTriggerExtension
	{

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "DataControl")]
		[Category("Master-Detail")]
		public DevExpress.Xpf.Grid.DataControlBase DataControl
		{
			get { return GetValue<DevExpress.Xpf.Grid.DataControlBase>(DevExpress.Xpf.Grid.DataControlDetailDescriptor.DataControlProperty, typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.DataControlDetailDescriptor.DataControlProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "ItemsSourcePath")]
		[Category("Master-Detail")]
		public string ItemsSourcePath
		{
			get { return GetValue<string>(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourcePathProperty, typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourcePathProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "ItemsSourceValueConverter")]
		public System.Windows.Data.IValueConverter ItemsSourceValueConverter
		{
			get { return GetValue<System.Windows.Data.IValueConverter>(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourceValueConverterProperty, typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ItemsSourceValueConverterProperty, value); }
		}

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "ParentPath")]
		[Category("Master-Detail")]
		public string ParentPath
		{
			get { return GetValue<string>(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ParentPathProperty, typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.DataControlDetailDescriptor.ParentPathProperty, value); }
		}

		/// <summary>
		/// Typed as object so any header value can be matched; it reads and writes
		/// DataControlDetailDescriptor.HeaderContentProperty with DataControlDetailDescriptor as
		/// owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor), "HeaderContent")]
		public object HeaderContent
		{
			get { return GetValue<object>(DevExpress.Xpf.Grid.DataControlDetailDescriptor.HeaderContentProperty, typeof(DevExpress.Xpf.Grid.DataControlDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.DataControlDetailDescriptor.HeaderContentProperty, value); }
		}
	}
	/// <summary>
	/// Descriptor style for ContentDetailDescriptor, adding HeaderContent to the four base
	/// descriptor properties; the multi-descriptor styles below derive from it.
	/// </summary>
	public class ContentDetailDescriptorStyle : DetailDescriptorBaseStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.ContentDetailDescriptor);
		}

		/// <summary>
		/// Object-typed wrapper over ContentDetailDescriptor.HeaderContentProperty, so strings,
		/// elements or other objects can be assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.ContentDetailDescriptor), "HeaderContent")]
		public object HeaderContent
		{
			get { return GetValue<object>(DevExpress.Xpf.Grid.ContentDetailDescriptor.HeaderContentProperty, typeof(DevExpress.Xpf.Grid.ContentDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.ContentDetailDescriptor.HeaderContentProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of HeaderContent, stored via SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.ContentDetailDescriptor), "HeaderContent")]
		public System.Windows.Markup.MarkupExtension HeaderContent_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.ContentDetailDescriptor.HeaderContentProperty); }
			set { SetSource(DevExpress.Xpf.Grid.ContentDetailDescriptor.HeaderContentProperty, value); }
		}
	}
	/// <summary>
	/// Adds a typed HeaderContent condition to the descriptor base conditions, keyed on
	/// ContentDetailDescriptor.
	/// </summary>
	public class ContentDetailDescriptorTriggerExtension : DetailDescriptorBaseTriggerExtension
	{

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.ContentDetailDescriptor), "HeaderContent")]
		public object HeaderContent
		{
			get { return GetValue<object>(DevExpress.Xpf.Grid.ContentDetailDescriptor.HeaderContentProperty, typeof(DevExpress.Xpf.Grid.ContentDetailDescriptor)); }
			set { SetValue(DevExpress.Xpf.Grid.ContentDetailDescriptor.HeaderContentProperty, value); }
		}
	}
	/// <summary>
	/// Derives from ContentDetailDescriptorStyle, so a multi-detail descriptor style carries
	/// HeaderContent plus the four base descriptor properties under a new target type.
	/// </summary>
	public class MultiDetailDescriptorBaseStyle : ContentDetailDescriptorStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.MultiDetailDescriptorBase);
		}
	}
	/// <summary>
	/// Empty trigger subclass that reuses the content-descriptor conditions for
	/// MultiDetailDescriptorBase.
	/// </summary>
	public class MultiDetailDescriptorBaseTriggerExtension : ContentDetailDescriptorTriggerExtension { }
	/// <summary>
	/// Retargets at MultiDetailDescriptor and adds no properties of its own.
	/// </summary>
	public class MultiDetailDescriptorStyle : MultiDetailDescriptorBaseStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.MultiDetailDescriptor);
		}
	}
	/// <summary>
	/// Empty trigger subclass in the MultiDetailDescriptor branch;
	/// TabViewDetailDescriptorTriggerExtension derives from it.
	/// </summary>
	public class MultiDetailDescriptorTriggerExtension : MultiDetailDescriptorBaseTriggerExtension { }
	/// <summary>
	/// Three levels below ContentDetailDescriptorStyle: a TabViewDetailDescriptor style still
	/// exposes ContentTemplate, HeaderContentTemplate, Margin, ShowHeader and HeaderContent, with
	/// their _Source twins, inherited along the chain.
	/// </summary>
	public class TabViewDetailDescriptorStyle : MultiDetailDescriptorStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.TabViewDetailDescriptor);
		}
	}
	/// <summary>
	/// Empty trigger subclass ending the TabView branch of the descriptor trigger hierarchy.
	/// </summary>
	public class TabViewDetailDescriptorTriggerExtension : MultiDetailDescriptorTriggerExtension { }
	/// <summary>
	/// Derives from MultiDetailDescriptorBaseStyle directly rather than MultiDetailDescriptorStyle,
	/// so it is a sibling of the MultiDetailDescriptor branch, not part of it.
	/// </summary>
	public class DetailDescriptorSelectorStyle : MultiDetailDescriptorBaseStyle
	{

		protected override Type GetTargetType()
		{
			return typeof(DevExpress.Xpf.Grid.DetailDescriptorSelector);
		}
	}
	/// <summary>
	/// Empty trigger subclass mirroring the selector style's place as a sibling of
	/// MultiDetailDescriptorTriggerExtension.
	/// </summary>
	public class DetailDescriptorSelectorTriggerExtension : MultiDetailDescriptorBaseTriggerExtension { }
}
namespace DevExpress.Xpf.Grid.Native.TypedStyles
{
	/// <summary>
	/// Derives straight from TypedStyleBase and, unlike the style classes in the Grid namespace,
	/// does not override GetTargetType; its single wrapped property belongs to
	/// DataViewDragDropManagerHelper.
	/// </summary>
	public class DataViewDragDropManagerHelperStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase
	{

		/// <summary>
		/// Boolean wrapper over DataViewDragDropManagerHelper.IsAttachedProperty, passing the
		/// helper type as owner type to GetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper), "IsAttached")]
		public bool IsAttached
		{
			get { return GetValue<bool>(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper.IsAttachedProperty, typeof(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper)); }
			set { SetValue(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper.IsAttachedProperty, value); }
		}

		/// <summary>
		/// Markup-extension form of IsAttached, so the flag can be bound rather than fixed in the
		/// style.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper), "IsAttached")]
		public System.Windows.Markup.MarkupExtension IsAttached_Source
		{
			get { return GetSource_(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper.IsAttachedProperty); }
			set { SetSource(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper.IsAttachedProperty, value); }
		}
	}
	/// <summary>
	/// Trigger extension built on TypedTriggerBaseExtension with one typed condition, IsAttached,
	/// and no _Source form.
	/// </summary>
	public class DataViewDragDropManagerHelperTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension
	{

		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper), "IsAttached")]
		public bool IsAttached
		{
			get { return GetValue<bool>(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper.IsAttachedProperty, typeof(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper)); }
			set { SetValue(DevExpress.Xpf.Grid.Native.DataViewDragDropManagerHelper.IsAttachedProperty, value); }
		}
	}
}
