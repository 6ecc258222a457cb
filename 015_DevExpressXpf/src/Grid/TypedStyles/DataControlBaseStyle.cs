/*
 * Exposes the dependency properties and routed events of DataControlBase as strongly typed members
 * of a ControlStyle subclass, so a style object can be filled in with typed values instead of raw
 * property identifiers. GetTargetType reports DataControlBase as the target type. Each property
 * comes as a pair: a typed member whose getter passes the DataControlBase identifier and owner
 * type to the inherited GetValue<T> and casts the result, and whose setter hands the value to
 * SetValue; and a _Source member that carries a MarkupExtension for the same identifier through
 * GetSource_ and SetSource. Each event forwards handler add and remove to AddHandler and
 * RemoveHandler with the matching routed event identifier. The class declares no fields, so every
 * read and write goes through the inherited helpers.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Windows;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.Native;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Settings;
using System.Windows.Controls;
using DevExpress.Xpf.Grid.Hierarchy;
using DevExpress.Xpf.PivotGrid;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
using System.ComponentModel;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.Xpf.LayoutControl;
using DevExpress.Xpf.Grid.LookUp;
using System.Windows.Controls.TypedStyles;
using System.Windows.Controls.Primitives.TypedStyles;
using DevExpress.Xpf.Core.ActionSystem;
using DevExpress.Utils;
namespace DevExpress.Xpf.Grid.TypedStyles
{
    /// <summary>
    /// Adds one typed property pair per DataControlBase dependency property and one forwarding
    /// event per routed event. Because it holds no storage of its own, a new member is added by
    /// writing another pair that names an existing DataControlBase identifier, not by declaring a
    /// field.
    /// </summary>
    public class DataControlBaseStyle : ControlStyle
    {
        /// <summary>
        /// Reports DataControlBase as the style's target type. Keep this in step with the owner
        /// type that every GetValue call and every description attribute below passes, which is
        /// always typeof(DataControlBase).
        /// </summary>
        protected override Type GetTargetType() 
        {
            return typeof(DataControlBase);
        }
        #region AllowColumnMRUFilterList
		/// <summary>
		/// The description attribute takes the owner type and the member name as a plain string
		/// literal. Renaming the DataControlBase member will not update it, and the same literal is
		/// repeated on the _Source twin, so both must be edited together.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "AllowColumnMRUFilterList")]
		[Category("Options Filter")]
        public bool AllowColumnMRUFilterList
        {
			// Reads by passing AllowColumnMRUFilterListProperty and the owner type to the
			// inherited GetValue<bool>, then casts to bool. Every typed getter in this class
			// follows this same two-argument pattern.
			get { return (bool)GetValue<bool>(DataControlBase.AllowColumnMRUFilterListProperty, typeof(DataControlBase)); }
			// Writes through SetValue with the identifier the getter reads. After
			// AllowColumnMRUFilterList = false, a read goes back through GetValue for
			// AllowColumnMRUFilterListProperty rather than through any local copy.
			set { SetValue(DataControlBase.AllowColumnMRUFilterListProperty, (bool)(value)); }
        }
		/// <summary>
		/// Carries the same attributes as the typed member so that both members show up together
		/// under "Options Filter" in a property grid.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "AllowColumnMRUFilterList")]
		[Category("Options Filter")]
		public MarkupExtension AllowColumnMRUFilterList_Source
		{
			// Returns whatever the inherited GetSource_ holds for this identifier. The bool member
			// above and this MarkupExtension address one dependency property, so the inherited
			// code decides which of the two takes effect.
			get { return GetSource_(DataControlBase.AllowColumnMRUFilterListProperty); }
			// Hands the markup extension to SetSource keyed by the same identifier as the typed
			// setter. This is the route used when the value should come from a binding or resource
			// expression rather than a literal.
			set { SetSource(DataControlBase.AllowColumnMRUFilterListProperty, value); }
		}
		#endregion
		#region AllowInitiallyFocusedRow
		/// <summary>
		/// Property-grid grouping matches category strings exactly. The string used here is shared
		/// with the band, column, border and loading-panel members below, so copy it character for
		/// character when adding members to that group.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "AllowInitiallyFocusedRow")]
		[Category("Appearance ")]
		public bool AllowInitiallyFocusedRow
		{
			// Same read pattern, keyed by AllowInitiallyFocusedRowProperty.
			get { return (bool)GetValue<bool>(DataControlBase.AllowInitiallyFocusedRowProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.AllowInitiallyFocusedRowProperty, (bool)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "AllowInitiallyFocusedRow")]
		[Category("Appearance ")]
		public MarkupExtension AllowInitiallyFocusedRow_Source
		{
			get { return GetSource_(DataControlBase.AllowInitiallyFocusedRowProperty); }
			set { SetSource(DataControlBase.AllowInitiallyFocusedRowProperty, value); }
		}
		#endregion
		#region AllowMRUFilterList
		/// <summary>
		/// AllowMRUFilterList and AllowColumnMRUFilterList map to two distinct DataControlBase
		/// identifiers. Setting one of them here never writes the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "AllowMRUFilterList")]
		[Category("Options Filter")]
		public bool AllowMRUFilterList
		{
			// With AllowMRUFilterList = true, the setter calls
			// SetValue(AllowMRUFilterListProperty, true). The getter then reads back by calling
			// GetValue<bool> with that identifier.
			get { return (bool)GetValue<bool>(DataControlBase.AllowMRUFilterListProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.AllowMRUFilterListProperty, (bool)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "AllowMRUFilterList")]
		[Category("Options Filter")]
		public MarkupExtension AllowMRUFilterList_Source
		{
			get { return GetSource_(DataControlBase.AllowMRUFilterListProperty); }
			set { SetSource(DataControlBase.AllowMRUFilterListProperty, value); }
		}
		#endregion
		#region AllowUpdateTwoWayBoundPropertiesOnSynchronization
		/// <summary>
		/// Grouped under "Options Layout" together with UseFieldNameForSerialization near the end
		/// of the class. These are the only two members in that category.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "AllowUpdateTwoWayBoundPropertiesOnSynchronization")]
		[Category("Options Layout")]
		public bool AllowUpdateTwoWayBoundPropertiesOnSynchronization
		{
			get { return (bool)GetValue<bool>(DataControlBase.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty, (bool)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "AllowUpdateTwoWayBoundPropertiesOnSynchronization")]
		[Category("Options Layout")]
		public MarkupExtension AllowUpdateTwoWayBoundPropertiesOnSynchronization_Source
		{
			get { return GetSource_(DataControlBase.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty); }
			set { SetSource(DataControlBase.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty, value); }
		}
		#endregion
		#region AutoGenerateColumns
		/// <summary>
		/// Unlike most switches in this class, this member is typed as the AutoGenerateColumnsMode
		/// enum rather than bool. The getter and setter therefore cast to that enum instead of to
		/// bool.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "AutoGenerateColumns")]
        [Category("Options Behavior")]
        public AutoGenerateColumnsMode AutoGenerateColumns
        {
			// The getter asks GetValue for the enum type and casts to it. Changing the property's
			// type requires changing the generic argument, the cast and the setter cast together.
			get { return (AutoGenerateColumnsMode)GetValue<AutoGenerateColumnsMode>(DataControlBase.AutoGenerateColumnsProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.AutoGenerateColumnsProperty, (AutoGenerateColumnsMode)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "AutoGenerateColumns")]
        [Category("Options Behavior")]
		public MarkupExtension AutoGenerateColumns_Source
		{
			get { return GetSource_(DataControlBase.AutoGenerateColumnsProperty); }
			set { SetSource(DataControlBase.AutoGenerateColumnsProperty, value); }
		}
		#endregion
		#region AutoPopulateColumns
		/// <summary>
		/// Obsolete with false produces a compiler warning, not an error. Browsable(false) hides
		/// the member from property grids and EditorBrowsable Never hides it from code completion,
		/// but the member still compiles and still reads and writes its own identifier.
		/// </summary>
		[Obsolete("Use the AutoGenerateColumns property instead", false)]
		[DXTypedStyleDescription(typeof(DataControlBase), "AutoPopulateColumns")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool AutoPopulateColumns
		{
			// Keyed by AutoPopulateColumnsProperty, not AutoGenerateColumnsProperty. This class
			// does not translate between the two, so a style that sets both writes two separate
			// dependency properties.
			get { return (bool)GetValue<bool>(DataControlBase.AutoPopulateColumnsProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.AutoPopulateColumnsProperty, (bool)(value)); }
		}
		/// <summary>
		/// The _Source twin repeats all four attributes. If Obsolete were dropped here, callers
		/// could reach the deprecated property without a warning.
		/// </summary>
		[Obsolete("Use the AutoGenerateColumns property instead", false)]
		[DXTypedStyleDescription(typeof(DataControlBase), "AutoPopulateColumns")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public MarkupExtension AutoPopulateColumns_Source
		{
			get { return GetSource_(DataControlBase.AutoPopulateColumnsProperty); }
			set { SetSource(DataControlBase.AutoPopulateColumnsProperty, value); }
		}
		#endregion
		#region BandGeneratorStyle
		/// <summary>
		/// Begins the band generator trio: a Style, a DataTemplate and a DataTemplateSelector. Each
		/// of the three is keyed by its own DataControlBase identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "BandGeneratorStyle")]
		[Category("Appearance ")]
		public Style BandGeneratorStyle
		{
			// The setter's (Style) cast performs no conversion, because the value is already typed
			// Style. A null value is passed on to SetValue unchanged.
			get { return (Style)GetValue<Style>(DataControlBase.BandGeneratorStyleProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.BandGeneratorStyleProperty, (Style)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "BandGeneratorStyle")]
		[Category("Appearance ")]
		public MarkupExtension BandGeneratorStyle_Source
		{
			get { return GetSource_(DataControlBase.BandGeneratorStyleProperty); }
			set { SetSource(DataControlBase.BandGeneratorStyleProperty, value); }
		}
		#endregion
		#region BandGeneratorTemplate
		/// <summary>
		/// The DataTemplate member of the band trio, keyed by BandGeneratorTemplateProperty. It is
		/// separate from the selector member below.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "BandGeneratorTemplate")]
		[Category("Appearance ")]
		public DataTemplate BandGeneratorTemplate
		{
			get { return (DataTemplate)GetValue<DataTemplate>(DataControlBase.BandGeneratorTemplateProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.BandGeneratorTemplateProperty, (DataTemplate)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "BandGeneratorTemplate")]
		[Category("Appearance ")]
		public MarkupExtension BandGeneratorTemplate_Source
		{
			get { return GetSource_(DataControlBase.BandGeneratorTemplateProperty); }
			set { SetSource(DataControlBase.BandGeneratorTemplateProperty, value); }
		}
		#endregion
		#region BandGeneratorTemplateSelector
		/// <summary>
		/// The selector member of the band trio. It is stored under
		/// BandGeneratorTemplateSelectorProperty independently of the template member, and this
		/// class sets no priority between them.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "BandGeneratorTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector BandGeneratorTemplateSelector
		{
			get { return (DataTemplateSelector)GetValue<DataTemplateSelector>(DataControlBase.BandGeneratorTemplateSelectorProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.BandGeneratorTemplateSelectorProperty, (DataTemplateSelector)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "BandGeneratorTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension BandGeneratorTemplateSelector_Source
		{
			get { return GetSource_(DataControlBase.BandGeneratorTemplateSelectorProperty); }
			set { SetSource(DataControlBase.BandGeneratorTemplateSelectorProperty, value); }
		}
		#endregion
		#region BandsSource
		/// <summary>
		/// Typed as the non-generic IEnumerable, so any collection or null can be assigned. The
		/// cast in the setter is from IEnumerable to IEnumerable and changes nothing.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "BandsSource")]
		[Category("Data")]
		public IEnumerable BandsSource
		{
			get { return (IEnumerable)GetValue<IEnumerable>(DataControlBase.BandsSourceProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.BandsSourceProperty, (IEnumerable)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "BandsSource")]
		[Category("Data")]
		public MarkupExtension BandsSource_Source
		{
			get { return GetSource_(DataControlBase.BandsSourceProperty); }
			set { SetSource(DataControlBase.BandsSourceProperty, value); }
		}
		#endregion
		#region ClipboardCopyMode
		/// <summary>
		/// The property shares its name with its enum type. The parenthesized casts in the
		/// accessors are read as the enum type, which is what lets the getter and setter compile.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ClipboardCopyMode")]
		[Category("Options Copy")]
		public ClipboardCopyMode ClipboardCopyMode
		{
			get { return (ClipboardCopyMode)GetValue<ClipboardCopyMode>(DataControlBase.ClipboardCopyModeProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ClipboardCopyModeProperty, (ClipboardCopyMode)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "ClipboardCopyMode")]
		[Category("Options Copy")]
		public MarkupExtension ClipboardCopyMode_Source
		{
			get { return GetSource_(DataControlBase.ClipboardCopyModeProperty); }
			set { SetSource(DataControlBase.ClipboardCopyModeProperty, value); }
		}
		#endregion
		#region ColumnGeneratorStyle
		/// <summary>
		/// Column generator trio, laid out the same way as the band trio above but keyed by the
		/// Column identifiers. Editing one trio does not affect the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ColumnGeneratorStyle")]
		[Category("Appearance ")]
		public Style ColumnGeneratorStyle
		{
			// Reads ColumnGeneratorStyleProperty through GetValue<Style> and casts to Style. The
			// value is null when the inherited helper returns null.
			get { return (Style)GetValue<Style>(DataControlBase.ColumnGeneratorStyleProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ColumnGeneratorStyleProperty, (Style)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "ColumnGeneratorStyle")]
		[Category("Appearance ")]
		public MarkupExtension ColumnGeneratorStyle_Source
		{
			get { return GetSource_(DataControlBase.ColumnGeneratorStyleProperty); }
			set { SetSource(DataControlBase.ColumnGeneratorStyleProperty, value); }
		}
		#endregion
		#region ColumnGeneratorTemplate
		/// <summary>
		/// Template member of the column trio, stored under ColumnGeneratorTemplateProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ColumnGeneratorTemplate")]
		[Category("Appearance ")]
		public DataTemplate ColumnGeneratorTemplate
		{
			get { return (DataTemplate)GetValue<DataTemplate>(DataControlBase.ColumnGeneratorTemplateProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ColumnGeneratorTemplateProperty, (DataTemplate)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "ColumnGeneratorTemplate")]
		[Category("Appearance ")]
		public MarkupExtension ColumnGeneratorTemplate_Source
		{
			get { return GetSource_(DataControlBase.ColumnGeneratorTemplateProperty); }
			set { SetSource(DataControlBase.ColumnGeneratorTemplateProperty, value); }
		}
		#endregion
		#region ColumnGeneratorTemplateSelector
		/// <summary>
		/// Selector member of the column trio, stored separately from the template member.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ColumnGeneratorTemplateSelector")]
		[Category("Appearance ")]
		public DataTemplateSelector ColumnGeneratorTemplateSelector
		{
			get { return (DataTemplateSelector)GetValue<DataTemplateSelector>(DataControlBase.ColumnGeneratorTemplateSelectorProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ColumnGeneratorTemplateSelectorProperty, (DataTemplateSelector)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "ColumnGeneratorTemplateSelector")]
		[Category("Appearance ")]
		public MarkupExtension ColumnGeneratorTemplateSelector_Source
		{
			get { return GetSource_(DataControlBase.ColumnGeneratorTemplateSelectorProperty); }
			set { SetSource(DataControlBase.ColumnGeneratorTemplateSelectorProperty, value); }
		}
		#endregion
		#region ColumnsSource
		/// <summary>
		/// Typed as IEnumerable like BandsSource. It is stored under ColumnsSourceProperty, so
		/// column and band sources never share a slot.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ColumnsSource")]
		[Category("Data")]
		public IEnumerable ColumnsSource
		{
			get { return (IEnumerable)GetValue<IEnumerable>(DataControlBase.ColumnsSourceProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ColumnsSourceProperty, (IEnumerable)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "ColumnsSource")]
		[Category("Data")]
		public MarkupExtension ColumnsSource_Source
		{
			get { return GetSource_(DataControlBase.ColumnsSourceProperty); }
			set { SetSource(DataControlBase.ColumnsSourceProperty, value); }
		}
		#endregion
		#region CurrentCellValue
		/// <summary>
		/// Typed as object, so the casts in both accessors are identity conversions. Any value,
		/// including null or a boxed value type, passes straight through to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentCellValue")]
        [Category("Data")]
        public object CurrentCellValue
        {
			get { return (object)GetValue<object>(DataControlBase.CurrentCellValueProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.CurrentCellValueProperty, (object)value); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentCellValue")]
        [Category("Data")]
		public MarkupExtension CurrentCellValue_Source
		{
			get { return GetSource_(DataControlBase.CurrentCellValueProperty); }
			set { SetSource(DataControlBase.CurrentCellValueProperty, value); }
		}
		#endregion
		#region CurrentColumn
		/// <summary>
		/// Browsable(false) without a Category hides this member from property grids while keeping
		/// it settable from code and markup.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentColumn")]
		public ColumnBase CurrentColumn
		{
			// The getter casts to ColumnBase. This assumes the inherited GetValue<ColumnBase>
			// returns a ColumnBase or null for CurrentColumnProperty.
			get { return (ColumnBase)GetValue<ColumnBase>(DataControlBase.CurrentColumnProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.CurrentColumnProperty, (ColumnBase)value); }
		}
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentColumn")]
		public MarkupExtension CurrentColumn_Source
		{
			get { return GetSource_(DataControlBase.CurrentColumnProperty); }
			set { SetSource(DataControlBase.CurrentColumnProperty, value); }
		}
		#endregion
		#region CurrentItem
		/// <summary>
		/// Object-typed like CurrentCellValue, stored under CurrentItemProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentItem")]
		[Category("Data")]
		public object CurrentItem
		{
			get { return (object)GetValue<object>(DataControlBase.CurrentItemProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.CurrentItemProperty, (object)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentItem")]
		[Category("Data")]
		public MarkupExtension CurrentItem_Source
		{
			get { return GetSource_(DataControlBase.CurrentItemProperty); }
			set { SetSource(DataControlBase.CurrentItemProperty, value); }
		}
		#endregion
		#region DefaultSorting
		/// <summary>
		/// A plain string, so this style does no parsing or validation here. Whatever text is
		/// assigned is handed to SetValue as is.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting
		{
			get { return (string)GetValue<string>(DataControlBase.DefaultSortingProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.DefaultSortingProperty, (string)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "DefaultSorting")]
		[Category("Data")]
		public MarkupExtension DefaultSorting_Source
		{
			get { return GetSource_(DataControlBase.DefaultSortingProperty); }
			set { SetSource(DataControlBase.DefaultSortingProperty, value); }
		}
		#endregion
		#region DesignTimeDataObjectType
		/// <summary>
		/// Typed as System.Type. The setter stores the Type object itself, not a type name, under
		/// DesignTimeDataObjectTypeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeDataObjectType")]
		[Category("Options DesignTime")]
		public Type DesignTimeDataObjectType
		{
			get { return (Type)GetValue<Type>(DataControlBase.DesignTimeDataObjectTypeProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.DesignTimeDataObjectTypeProperty, (Type)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeDataObjectType")]
		[Category("Options DesignTime")]
		public MarkupExtension DesignTimeDataObjectType_Source
		{
			get { return GetSource_(DataControlBase.DesignTimeDataObjectTypeProperty); }
			set { SetSource(DataControlBase.DesignTimeDataObjectTypeProperty, value); }
		}
		#endregion
		#region DesignTimeDataSourceRowCount
		/// <summary>
		/// An int with no range check in this class. Assigning 20 or −5 alike reaches
		/// SetValue(DesignTimeDataSourceRowCountProperty, value) unchanged, and any limits belong
		/// to the dependency property itself.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeDataSourceRowCount")]
		[Category("Options DesignTime")]
		public int DesignTimeDataSourceRowCount
		{
			get { return (int)GetValue<int>(DataControlBase.DesignTimeDataSourceRowCountProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.DesignTimeDataSourceRowCountProperty, (int)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeDataSourceRowCount")]
		[Category("Options DesignTime")]
		public MarkupExtension DesignTimeDataSourceRowCount_Source
		{
			get { return GetSource_(DataControlBase.DesignTimeDataSourceRowCountProperty); }
			set { SetSource(DataControlBase.DesignTimeDataSourceRowCountProperty, value); }
		}
		#endregion
		#region DesignTimeShowSampleData
		/// <summary>
		/// One of four members sharing the "Options DesignTime" category. Each has its own
		/// identifier, and none writes another.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeShowSampleData")]
		[Category("Options DesignTime")]
		public bool DesignTimeShowSampleData
		{
			get { return (bool)GetValue<bool>(DataControlBase.DesignTimeShowSampleDataProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.DesignTimeShowSampleDataProperty, (bool)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeShowSampleData")]
		[Category("Options DesignTime")]
		public MarkupExtension DesignTimeShowSampleData_Source
		{
			get { return GetSource_(DataControlBase.DesignTimeShowSampleDataProperty); }
			set { SetSource(DataControlBase.DesignTimeShowSampleDataProperty, value); }
		}
		#endregion
		#region DesignTimeUseDistinctSampleValues
		/// <summary>
		/// Bool switch stored under DesignTimeUseDistinctSampleValuesProperty, independent of
		/// DesignTimeShowSampleData above.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeUseDistinctSampleValues")]
		[Category("Options DesignTime")]
		public bool DesignTimeUseDistinctSampleValues
		{
			get { return (bool)GetValue<bool>(DataControlBase.DesignTimeUseDistinctSampleValuesProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.DesignTimeUseDistinctSampleValuesProperty, (bool)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "DesignTimeUseDistinctSampleValues")]
		[Category("Options DesignTime")]
		public MarkupExtension DesignTimeUseDistinctSampleValues_Source
		{
			get { return GetSource_(DataControlBase.DesignTimeUseDistinctSampleValuesProperty); }
			set { SetSource(DataControlBase.DesignTimeUseDistinctSampleValuesProperty, value); }
		}
		#endregion
		#region DetectNestedPropertyChanges
		/// <summary>
		/// One of three bool members in "Options Behavior", alongside EnableSmartColumnsGeneration.
		/// That category also holds the AutoGenerateColumns enum member and the ItemsSourceChanged
		/// event.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "DetectNestedPropertyChanges")]
		[Category("Options Behavior")]
        public bool DetectNestedPropertyChanges
        {
			get { return (bool)GetValue<bool>(DataControlBase.DetectNestedPropertyChangesProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.DetectNestedPropertyChangesProperty, (bool)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "DetectNestedPropertyChanges")]
		[Category("Options Behavior")]
		public MarkupExtension DetectNestedPropertyChanges_Source
		{
			get { return GetSource_(DataControlBase.DetectNestedPropertyChangesProperty); }
			set { SetSource(DataControlBase.DetectNestedPropertyChangesProperty, value); }
		}
		#endregion
		#region EnableSmartColumnsGeneration
		/// <summary>
		/// Stored under EnableSmartColumnsGenerationProperty. It is separate from
		/// AutoGenerateColumns even though both are grouped as behavior options.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "EnableSmartColumnsGeneration")]
        [Category("Options Behavior")]
        public bool EnableSmartColumnsGeneration
        {
			get { return (bool)GetValue<bool>(DataControlBase.EnableSmartColumnsGenerationProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.EnableSmartColumnsGenerationProperty, (bool)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "EnableSmartColumnsGeneration")]
        [Category("Options Behavior")]
		public MarkupExtension EnableSmartColumnsGeneration_Source
		{
			get { return GetSource_(DataControlBase.EnableSmartColumnsGenerationProperty); }
			set { SetSource(DataControlBase.EnableSmartColumnsGenerationProperty, value); }
		}
		#endregion
		#region FilterCriteria
		/// <summary>
		/// Hidden from property grids by Browsable(false). The typed value is a CriteriaOperator
		/// object, not text.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "FilterCriteria")]
		[Category("Data")]
		[Browsable(false)]
		public CriteriaOperator FilterCriteria
		{
			// Casts the GetValue<CriteriaOperator> result. It reads only FilterCriteriaProperty,
			// while the text form below is kept under its own identifier.
			get { return (CriteriaOperator)GetValue<CriteriaOperator>(DataControlBase.FilterCriteriaProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.FilterCriteriaProperty, (CriteriaOperator)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "FilterCriteria")]
		[Category("Data")]
		[Browsable(false)]
		public MarkupExtension FilterCriteria_Source
		{
			get { return GetSource_(DataControlBase.FilterCriteriaProperty); }
			set { SetSource(DataControlBase.FilterCriteriaProperty, value); }
		}
		#endregion
		#region FilterString
		/// <summary>
		/// Text counterpart of FilterCriteria. It stays visible in property grids, and the setter
		/// writes only FilterStringProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "FilterString")]
		[Category("Data")]
		public string FilterString
		{
			get { return (string)GetValue<string>(DataControlBase.FilterStringProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.FilterStringProperty, (string)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "FilterString")]
		[Category("Data")]
		public MarkupExtension FilterString_Source
		{
			get { return GetSource_(DataControlBase.FilterStringProperty); }
			set { SetSource(DataControlBase.FilterStringProperty, value); }
		}
		#endregion
		#region FixedFilter
		/// <summary>
		/// Another hidden CriteriaOperator member. It is stored under FixedFilterProperty, apart
		/// from both FilterCriteria and FilterString.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(DataControlBase), "FixedFilter")]
		[Category("Data")]
		public CriteriaOperator FixedFilter
		{
			get { return (CriteriaOperator)GetValue<CriteriaOperator>(DataControlBase.FixedFilterProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.FixedFilterProperty, (CriteriaOperator)value); }
		}
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(DataControlBase), "FixedFilter")]
		[Category("Data")]
		public MarkupExtension FixedFilter_Source
		{
			get { return GetSource_(DataControlBase.FixedFilterProperty); }
			set { SetSource(DataControlBase.FixedFilterProperty, value); }
		}
		#endregion
		#region ImplyNullLikeEmptyStringWhenFiltering
		/// <summary>
		/// Bool filter switch stored under ImplyNullLikeEmptyStringWhenFilteringProperty. This
		/// class does not change how null or empty strings are treated.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ImplyNullLikeEmptyStringWhenFiltering")]
		[Category("Options Filter")]
		public bool ImplyNullLikeEmptyStringWhenFiltering
		{
			get { return (bool)GetValue<bool>(DataControlBase.ImplyNullLikeEmptyStringWhenFilteringProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ImplyNullLikeEmptyStringWhenFilteringProperty, (bool)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "ImplyNullLikeEmptyStringWhenFiltering")]
		[Category("Options Filter")]
		public MarkupExtension ImplyNullLikeEmptyStringWhenFiltering_Source
		{
			get { return GetSource_(DataControlBase.ImplyNullLikeEmptyStringWhenFilteringProperty); }
			set { SetSource(DataControlBase.ImplyNullLikeEmptyStringWhenFilteringProperty, value); }
		}
		#endregion
		#region IsFilterEnabled
		/// <summary>
		/// Bool stored under IsFilterEnabledProperty. Setting it here does not touch any of the
		/// filter criteria members.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "IsFilterEnabled")]
        [Category("Options Filter")]
        public bool IsFilterEnabled
        {
			get { return (bool)GetValue<bool>(DataControlBase.IsFilterEnabledProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.IsFilterEnabledProperty, (bool)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "IsFilterEnabled")]
        [Category("Options Filter")]
		public MarkupExtension IsFilterEnabled_Source
		{
			get { return GetSource_(DataControlBase.IsFilterEnabledProperty); }
			set { SetSource(DataControlBase.IsFilterEnabledProperty, value); }
		}
		#endregion
		#region ItemsSource
		/// <summary>
		/// Typed as object rather than IEnumerable, so the setter accepts any value. What counts as
		/// a usable source is left to DataControlBase.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ItemsSource")]
		[Category("Data")]
		public object ItemsSource
		{
			get { return (object)GetValue<object>(DataControlBase.ItemsSourceProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ItemsSourceProperty, (object)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "ItemsSource")]
		[Category("Data")]
		public MarkupExtension ItemsSource_Source
		{
			get { return GetSource_(DataControlBase.ItemsSourceProperty); }
			set { SetSource(DataControlBase.ItemsSourceProperty, value); }
		}
		#endregion
		#region MRUColumnFilterListCount
		/// <summary>
		/// An int count with no clamping in this class. For example, assigning 0 or a negative
		/// number goes straight to SetValue(MRUColumnFilterListCountProperty, value).
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "MRUColumnFilterListCount")]
        [Category("Options Filter")]
        public int MRUColumnFilterListCount
        {
			get { return (int)GetValue<int>(DataControlBase.MRUColumnFilterListCountProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.MRUColumnFilterListCountProperty, (int)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "MRUColumnFilterListCount")]
        [Category("Options Filter")]
		public MarkupExtension MRUColumnFilterListCount_Source
		{
			get { return GetSource_(DataControlBase.MRUColumnFilterListCountProperty); }
			set { SetSource(DataControlBase.MRUColumnFilterListCountProperty, value); }
		}
		#endregion
		#region MRUFilterListCount
		/// <summary>
		/// Separate count for the general MRU filter list. It is paired by name with
		/// AllowMRUFilterList, as the column count is paired with AllowColumnMRUFilterList.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "MRUFilterListCount")]
        [Category("Options Filter")]
        public int MRUFilterListCount
        {
			get { return (int)GetValue<int>(DataControlBase.MRUFilterListCountProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.MRUFilterListCountProperty, (int)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "MRUFilterListCount")]
        [Category("Options Filter")]
		public MarkupExtension MRUFilterListCount_Source
		{
			get { return GetSource_(DataControlBase.MRUFilterListCountProperty); }
			set { SetSource(DataControlBase.MRUFilterListCountProperty, value); }
		}
		#endregion
		#region SelectedItem
		/// <summary>
		/// Object-typed single selection, stored under SelectedItemProperty. It is distinct from
		/// the SelectedItems list below.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "SelectedItem")]
		[Category("Data")]
		public object SelectedItem
		{
			get { return (object)GetValue<object>(DataControlBase.SelectedItemProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.SelectedItemProperty, (object)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "SelectedItem")]
		[Category("Data")]
		public MarkupExtension SelectedItem_Source
		{
			get { return GetSource_(DataControlBase.SelectedItemProperty); }
			set { SetSource(DataControlBase.SelectedItemProperty, value); }
		}
		#endregion
		#region SelectedItems
		/// <summary>
		/// Typed as the non-generic IList. The setter stores the list reference it is given and
		/// does not copy items in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "SelectedItems")]
        [Category("Options Selection")]
        public IList SelectedItems
        {
			get { return (IList)GetValue<IList>(DataControlBase.SelectedItemsProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.SelectedItemsProperty, (IList)value); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "SelectedItems")]
        [Category("Options Selection")]
		public MarkupExtension SelectedItems_Source
		{
			get { return GetSource_(DataControlBase.SelectedItemsProperty); }
			set { SetSource(DataControlBase.SelectedItemsProperty, value); }
		}
		#endregion
		#region SelectionMode
		/// <summary>
		/// Stored as a MultiSelectMode enum. Both accessors cast to that enum, not to a
		/// property-named type.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "SelectionMode")]
        [Category("Options Selection")]
        public MultiSelectMode SelectionMode
        {
			get { return (MultiSelectMode)GetValue<MultiSelectMode>(DataControlBase.SelectionModeProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.SelectionModeProperty, (MultiSelectMode)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "SelectionMode")]
        [Category("Options Selection")]
		public MarkupExtension SelectionMode_Source
		{
			get { return GetSource_(DataControlBase.SelectionModeProperty); }
			set { SetSource(DataControlBase.SelectionModeProperty, value); }
		}
		#endregion
		#region ShowAllTableValuesInCheckedFilterPopup
		/// <summary>
		/// Checked-popup variant of the next member. Each has its own identifier, so the two can
		/// hold different values.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ShowAllTableValuesInCheckedFilterPopup")]
        [Category("Options Filter")]
        public bool ShowAllTableValuesInCheckedFilterPopup
        {
			get { return (bool)GetValue<bool>(DataControlBase.ShowAllTableValuesInCheckedFilterPopupProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ShowAllTableValuesInCheckedFilterPopupProperty, (bool)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "ShowAllTableValuesInCheckedFilterPopup")]
        [Category("Options Filter")]
		public MarkupExtension ShowAllTableValuesInCheckedFilterPopup_Source
		{
			get { return GetSource_(DataControlBase.ShowAllTableValuesInCheckedFilterPopupProperty); }
			set { SetSource(DataControlBase.ShowAllTableValuesInCheckedFilterPopupProperty, value); }
		}
		#endregion
		#region ShowAllTableValuesInFilterPopup
		/// <summary>
		/// Bool stored under ShowAllTableValuesInFilterPopupProperty, independent of the
		/// checked-popup switch above.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ShowAllTableValuesInFilterPopup")]
        [Category("Options Filter")]
        public bool ShowAllTableValuesInFilterPopup
        {
			get { return (bool)GetValue<bool>(DataControlBase.ShowAllTableValuesInFilterPopupProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ShowAllTableValuesInFilterPopupProperty, (bool)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "ShowAllTableValuesInFilterPopup")]
        [Category("Options Filter")]
		public MarkupExtension ShowAllTableValuesInFilterPopup_Source
		{
			get { return GetSource_(DataControlBase.ShowAllTableValuesInFilterPopupProperty); }
			set { SetSource(DataControlBase.ShowAllTableValuesInFilterPopupProperty, value); }
		}
		#endregion
		#region ShowBorder
		/// <summary>
		/// Bool appearance switch stored under ShowBorderProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ShowBorder")]
        [Category("Appearance ")]
        public bool ShowBorder
        {
			get { return (bool)GetValue<bool>(DataControlBase.ShowBorderProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ShowBorderProperty, (bool)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "ShowBorder")]
        [Category("Appearance ")]
		public MarkupExtension ShowBorder_Source
		{
			get { return GetSource_(DataControlBase.ShowBorderProperty); }
			set { SetSource(DataControlBase.ShowBorderProperty, value); }
		}
		#endregion
		#region ShowLoadingPanel
		/// <summary>
		/// Bool appearance switch stored under ShowLoadingPanelProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ShowLoadingPanel")]
        [Category("Appearance ")]
        public bool ShowLoadingPanel
        {
			get { return (bool)GetValue<bool>(DataControlBase.ShowLoadingPanelProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ShowLoadingPanelProperty, (bool)(value)); }
        }
		[DXTypedStyleDescription(typeof(DataControlBase), "ShowLoadingPanel")]
        [Category("Appearance ")]
		public MarkupExtension ShowLoadingPanel_Source
		{
			get { return GetSource_(DataControlBase.ShowLoadingPanelProperty); }
			set { SetSource(DataControlBase.ShowLoadingPanelProperty, value); }
		}
		#endregion
		#region TotalSummaryGeneratorTemplate
		/// <summary>
		/// Only a DataTemplate is exposed for total summaries. There is no style or selector member
		/// here, unlike the band and column generators.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "TotalSummaryGeneratorTemplate")]
		[Category("Appearance ")]
		public DataTemplate TotalSummaryGeneratorTemplate
		{
			get { return (DataTemplate)GetValue<DataTemplate>(DataControlBase.TotalSummaryGeneratorTemplateProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.TotalSummaryGeneratorTemplateProperty, (DataTemplate)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "TotalSummaryGeneratorTemplate")]
		[Category("Appearance ")]
		public MarkupExtension TotalSummaryGeneratorTemplate_Source
		{
			get { return GetSource_(DataControlBase.TotalSummaryGeneratorTemplateProperty); }
			set { SetSource(DataControlBase.TotalSummaryGeneratorTemplateProperty, value); }
		}
		#endregion
		#region TotalSummarySource
		/// <summary>
		/// IEnumerable source for total summaries, stored separately from BandsSource and
		/// ColumnsSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "TotalSummarySource")]
		[Category("Data")]
		public IEnumerable TotalSummarySource
		{
			get { return (IEnumerable)GetValue<IEnumerable>(DataControlBase.TotalSummarySourceProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.TotalSummarySourceProperty, (IEnumerable)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "TotalSummarySource")]
		[Category("Data")]
		public MarkupExtension TotalSummarySource_Source
		{
			get { return GetSource_(DataControlBase.TotalSummarySourceProperty); }
			set { SetSource(DataControlBase.TotalSummarySourceProperty, value); }
		}
		#endregion
		#region UseFieldNameForSerialization
		/// <summary>
		/// Second "Options Layout" bool, stored under UseFieldNameForSerializationProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "UseFieldNameForSerialization")]
		[Category("Options Layout")]
		public bool UseFieldNameForSerialization
		{
			get { return (bool)GetValue<bool>(DataControlBase.UseFieldNameForSerializationProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.UseFieldNameForSerializationProperty, (bool)(value)); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "UseFieldNameForSerialization")]
		[Category("Options Layout")]
		public MarkupExtension UseFieldNameForSerialization_Source
		{
			get { return GetSource_(DataControlBase.UseFieldNameForSerializationProperty); }
			set { SetSource(DataControlBase.UseFieldNameForSerializationProperty, value); }
		}
		#endregion
		#region ActiveView
		/// <summary>
		/// No Category attribute, so a property grid places this member in its default group. It is
		/// typed as DataViewBase.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ActiveView")]
		public DataViewBase ActiveView
		{
			get { return (DataViewBase)GetValue<DataViewBase>(DataControlBase.ActiveViewProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.ActiveViewProperty, (DataViewBase)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "ActiveView")]
		public MarkupExtension ActiveView_Source
		{
			get { return GetSource_(DataControlBase.ActiveViewProperty); }
			set { SetSource(DataControlBase.ActiveViewProperty, value); }
		}
		#endregion
		#region CurrentView
		/// <summary>
		/// Same shape as ActiveView but keyed by CurrentViewProperty. The two views are stored
		/// independently here.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentView")]
		public DataViewBase CurrentView
		{
			get { return (DataViewBase)GetValue<DataViewBase>(DataControlBase.CurrentViewProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.CurrentViewProperty, (DataViewBase)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentView")]
		public MarkupExtension CurrentView_Source
		{
			get { return GetSource_(DataControlBase.CurrentViewProperty); }
			set { SetSource(DataControlBase.CurrentViewProperty, value); }
		}
		#endregion
		#region CurrentViewChangedListener
		/// <summary>
		/// Typed as the INotifyCurrentViewChanged interface, so any implementing object can be
		/// assigned. The casts in both accessors are reference conversions only.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentViewChangedListener")]
		public INotifyCurrentViewChanged CurrentViewChangedListener
		{
			get { return (INotifyCurrentViewChanged)GetValue<INotifyCurrentViewChanged>(DataControlBase.CurrentViewChangedListenerProperty, typeof(DataControlBase)); }
			set { SetValue(DataControlBase.CurrentViewChangedListenerProperty, (INotifyCurrentViewChanged)value); }
		}
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentViewChangedListener")]
		public MarkupExtension CurrentViewChangedListener_Source
		{
			get { return GetSource_(DataControlBase.CurrentViewChangedListenerProperty); }
			set { SetSource(DataControlBase.CurrentViewChangedListenerProperty, value); }
		}
		#endregion
		#region Events
		#region AutoGeneratedColumns
		/// <summary>
		/// Events carry no storage in this class. Each one only forwards handlers to the inherited
		/// routed-event helpers.
		/// </summary>
		[Category("Events")]
		[DXTypedStyleDescription(typeof(DataControlBase), "AutoGeneratedColumns")]
        public event RoutedEventHandler AutoGeneratedColumns
        {
            add { AddHandler(DataControlBase.AutoGeneratedColumnsEvent, value); }
            remove { RemoveHandler(DataControlBase.AutoGeneratedColumnsEvent, value); }
        }
		#endregion
		#region AutoGeneratingColumn
		/// <summary>
		/// Uses the AutoGeneratingColumnEventHandler delegate type, so handlers must match that
		/// signature rather than RoutedEventHandler.
		/// </summary>
		[Category("Events")]
		[DXTypedStyleDescription(typeof(DataControlBase), "AutoGeneratingColumn")]
		public event AutoGeneratingColumnEventHandler AutoGeneratingColumn
        {
            add { AddHandler(DataControlBase.AutoGeneratingColumnEvent, value); }
            remove { RemoveHandler(DataControlBase.AutoGeneratingColumnEvent, value); }
        }
		#endregion
		#region ColumnsPopulated
		[Obsolete("Use the AutoGeneratedColumns event instead", false)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(DataControlBase), "ColumnsPopulated")]
		public event RoutedEventHandler ColumnsPopulated
		{
            add { AddHandler(DataControlBase.ColumnsPopulatedEvent, value); }
            remove { RemoveHandler(DataControlBase.ColumnsPopulatedEvent, value); }
        }
		#endregion
		#region CurrentColumnChanged
		/// <summary>
		/// Has no Category attribute, unlike the "Events"-tagged members. A property grid therefore
		/// groups it by default rather than with them.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentColumnChanged")]
		public event CurrentColumnChangedEventHandler CurrentColumnChanged
		{
            add { AddHandler(DataControlBase.CurrentColumnChangedEvent, value); }
            remove { RemoveHandler(DataControlBase.CurrentColumnChangedEvent, value); }
        }
		#endregion
		#region CurrentItemChanged
		[DXTypedStyleDescription(typeof(DataControlBase), "CurrentItemChanged")]
		public event CurrentItemChangedEventHandler CurrentItemChanged
		{
            add { AddHandler(DataControlBase.CurrentItemChangedEvent, value); }
            remove { RemoveHandler(DataControlBase.CurrentItemChangedEvent, value); }
        }
		#endregion
		#region CustomUniqueValues
		/// <summary>
		/// Attaches CustomUniqueValuesEventHandler delegates to CustomUniqueValuesEvent.
		/// </summary>
		[Category("Events")]
		[DXTypedStyleDescription(typeof(DataControlBase), "CustomUniqueValues")]
		public event CustomUniqueValuesEventHandler CustomUniqueValues
		{
            add { AddHandler(DataControlBase.CustomUniqueValuesEvent, value); }
            remove { RemoveHandler(DataControlBase.CustomUniqueValuesEvent, value); }
        }
		#endregion
		#region FilterChanged
		/// <summary>
		/// Categorized with the filter options rather than under "Events", so it appears next to
		/// the filter properties in a property grid.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "FilterChanged")]
        [Category("Options Filter")]
		public event RoutedEventHandler FilterChanged
		{
            add { AddHandler(DataControlBase.FilterChangedEvent, value); }
            remove { RemoveHandler(DataControlBase.FilterChangedEvent, value); }
        }
		#endregion
		#region FilterGroupSortChanging
		/// <summary>
		/// Also grouped under "Options Filter". It uses the FilterGroupSortChangingEventHandler
		/// delegate type.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "FilterGroupSortChanging")]
        [Category("Options Filter")]
		public event FilterGroupSortChangingEventHandler FilterGroupSortChanging
		{
            add { AddHandler(DataControlBase.FilterGroupSortChangingEvent, value); }
            remove { RemoveHandler(DataControlBase.FilterGroupSortChangingEvent, value); }
        }
		#endregion
		#region ItemsSourceChanged
		/// <summary>
		/// Grouped under "Options Behavior". Handlers attach to ItemsSourceChangedEvent, not to the
		/// ItemsSource property itself.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "ItemsSourceChanged")]
        [Category("Options Behavior")]
		public event ItemsSourceChangedEventHandler ItemsSourceChanged
		{
            add { AddHandler(DataControlBase.ItemsSourceChangedEvent, value); }
            remove { RemoveHandler(DataControlBase.ItemsSourceChangedEvent, value); }
        }
		#endregion
		#region PastingFromClipboard
		/// <summary>
		/// Handlers attach to PastingFromClipboardEvent. This member has no Category attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "PastingFromClipboard")]
		public event PastingFromClipboardEventHandler PastingFromClipboard
		{
            add { AddHandler(DataControlBase.PastingFromClipboardEvent, value); }
            remove { RemoveHandler(DataControlBase.PastingFromClipboardEvent, value); }
        }
		#endregion
		#region SelectedItemChanged
		/// <summary>
		/// The last forwarding event, keyed by SelectedItemChangedEvent. Like the other events it
		/// only forwards add and remove to the inherited helpers.
		/// </summary>
		[DXTypedStyleDescription(typeof(DataControlBase), "SelectedItemChanged")]
		public event SelectedItemChangedEventHandler SelectedItemChanged
		{
            add { AddHandler(DataControlBase.SelectedItemChangedEvent, value); }
            remove { RemoveHandler(DataControlBase.SelectedItemChangedEvent, value); }
        }
		#endregion
		#endregion Events
	}
}
