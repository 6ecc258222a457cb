/*
 * Exposes PivotGridControl dependency properties as ordinary typed members on a style object, so a
 * pivot grid style can be written in code or XAML with checked value types. Most properties come
 * as a pair: a typed accessor that reads through GetValue<T>, passing the property field and
 * typeof(PivotGridControl), and writes through SetValue, plus a _Source accessor of type
 * MarkupExtension that reads through GetSource_ and writes through SetSource. Both members of a
 * pair key on the same PivotGridControl property field, so they reach one property by two routes.
 * Category and Browsable attributes group or hide members in designer property grids. The
 * description attribute names the control type and the property each member mirrors.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
    public partial class PivotGridControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        /// <summary>
        /// Takes a MarkupExtension, such as a Binding or a resource reference, instead of a literal
        /// value for DeferredUpdatesProperty. The getter returns whatever GetSource_ reports for
        /// that same field. Category places it under Customization Options in property browsers.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DeferredUpdates"), Category("Customization Options")]
		public MarkupExtension DeferredUpdates_Source { get { return GetSource_(PivotGridControl.DeferredUpdatesProperty); } set { SetSource(PivotGridControl.DeferredUpdatesProperty, value); } }
        /// <summary>
        /// The getter passes Boolean as the type argument, so callers get a bool back without
        /// casting. The setter hands the value to SetValue keyed by DrawFocusedCellRectProperty.
        /// The description attribute repeats the property name as a string, so renaming the
        /// property means changing both the field reference and that string.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DrawFocusedCellRect"), Category("View Options")]
        public bool DrawFocusedCellRect { get { return this.GetValue<System.Boolean>(PivotGridControl.DrawFocusedCellRectProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DrawFocusedCellRectProperty, value); } }
        /// <summary>
        /// This _Source twin uses the same DrawFocusedCellRectProperty field as the bool accessor
        /// above. If one member of the pair is edited, its field must stay identical to the
        /// other's, or the two would address different properties.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DrawFocusedCellRect"), Category("View Options")]
		public MarkupExtension DrawFocusedCellRect_Source { get { return GetSource_(PivotGridControl.DrawFocusedCellRectProperty); } set { SetSource(PivotGridControl.DrawFocusedCellRectProperty, value); } }
        /// <summary>
        /// Typed as IEnumerable&lt;string&gt;, so any string sequence, such as an array or a list,
        /// can be assigned. The getter's type argument is the same interface, so callers get the
        /// value back only as IEnumerable&lt;string&gt; and should not cast to a concrete
        /// collection.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DrillDownCustomColumns"), Category("Data Options")]
        public IEnumerable<System.String> DrillDownCustomColumns { get { return this.GetValue<IEnumerable<System.String>>(PivotGridControl.DrillDownCustomColumnsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DrillDownCustomColumnsProperty, value); } }
        /// <summary>
        /// Accepts a markup extension for the drill-down column list, for example a Binding to a
        /// view model collection, in place of a fixed sequence.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DrillDownCustomColumns"), Category("Data Options")]
		public MarkupExtension DrillDownCustomColumns_Source { get { return GetSource_(PivotGridControl.DrillDownCustomColumnsProperty); } set { SetSource(PivotGridControl.DrillDownCustomColumnsProperty, value); } }
        /// <summary>
        /// An integer setting with no range check in this wrapper. A zero or negative count reaches
        /// SetValue exactly as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DrillDownMaxRowCount"), Category("Data Options")]
        public int DrillDownMaxRowCount { get { return this.GetValue<System.Int32>(PivotGridControl.DrillDownMaxRowCountProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.DrillDownMaxRowCountProperty, value); } }
        /// <summary>
        /// Markup-extension route for DrillDownMaxRowCountProperty. A Binding placed here supplies
        /// the count instead of the int accessor above.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "DrillDownMaxRowCount"), Category("Data Options")]
		public MarkupExtension DrillDownMaxRowCount_Source { get { return GetSource_(PivotGridControl.DrillDownMaxRowCountProperty); } set { SetSource(PivotGridControl.DrillDownMaxRowCountProperty, value); } }
        /// <summary>
        /// Holds a nested System.Windows.Style and reads it back with Style as the type argument. A
        /// null assignment is passed on to SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ErrorPanelStyle"), Category("Data")]
        public Style ErrorPanelStyle { get { return this.GetValue<Style>(PivotGridControl.ErrorPanelStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ErrorPanelStyleProperty, value); } }
        /// <summary>
        /// Markup-extension route for ErrorPanelStyleProperty. A StaticResource or DynamicResource
        /// reference to a shared Style fits here, where the typed accessor needs the Style instance
        /// itself.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ErrorPanelStyle"), Category("Data")]
		public MarkupExtension ErrorPanelStyle_Source { get { return GetSource_(PivotGridControl.ErrorPanelStyleProperty); } set { SetSource(PivotGridControl.ErrorPanelStyleProperty, value); } }
        /// <summary>
        /// A plain string. Null and empty text pass through to SetValue without any defaulting in
        /// this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ErrorPanelText"), Category("Data")]
        public string ErrorPanelText { get { return this.GetValue<System.String>(PivotGridControl.ErrorPanelTextProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ErrorPanelTextProperty, value); } }
        /// <summary>
        /// Lets the error panel text come from a Binding or a resource lookup rather than a literal
        /// string.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ErrorPanelText"), Category("Data")]
		public MarkupExtension ErrorPanelText_Source { get { return GetSource_(PivotGridControl.ErrorPanelTextProperty); } set { SetSource(PivotGridControl.ErrorPanelTextProperty, value); } }
        /// <summary>
        /// Browsable(false) keeps this member out of designer property grids. It can still be set
        /// from code or XAML. Its value is an IColumnChooserState instance, read back with that
        /// interface as the type argument.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ExcelFieldListState"), Browsable(false)]
        public DevExpress.Xpf.Core.IColumnChooserState ExcelFieldListState { get { return this.GetValue<DevExpress.Xpf.Core.IColumnChooserState>(PivotGridControl.ExcelFieldListStateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ExcelFieldListStateProperty, value); } }
        /// <summary>
        /// Hidden from property grids like its typed twin. Both keys use
        /// ExcelFieldListStateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ExcelFieldListState"), Browsable(false)]
		public MarkupExtension ExcelFieldListState_Source { get { return GetSource_(PivotGridControl.ExcelFieldListStateProperty); } set { SetSource(PivotGridControl.ExcelFieldListStateProperty, value); } }
        /// <summary>
        /// This is the only ControlTemplate member in this class; every other template member is a
        /// DataTemplate. Assigning a DataTemplate here does not compile, because the two template
        /// types are siblings, not one derived from the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "ExcelFieldListTemplate"), Category("Templates")]
        public ControlTemplate ExcelFieldListTemplate { get { return this.GetValue<ControlTemplate>(PivotGridControl.ExcelFieldListTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.ExcelFieldListTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "ExcelFieldListTemplate"), Category("Templates")]
		public MarkupExtension ExcelFieldListTemplate_Source { get { return GetSource_(PivotGridControl.ExcelFieldListTemplateProperty); } set { SetSource(PivotGridControl.ExcelFieldListTemplateProperty, value); } }
        /// <summary>
        /// The KPI cell template and its selector (below) are kept as two separate properties. This
        /// class stores each one independently and sets no precedence between them.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellKpiTemplate"), Category("Templates")]
        public DataTemplate FieldCellKpiTemplate { get { return this.GetValue<DataTemplate>(PivotGridControl.FieldCellKpiTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldCellKpiTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellKpiTemplate"), Category("Templates")]
		public MarkupExtension FieldCellKpiTemplate_Source { get { return GetSource_(PivotGridControl.FieldCellKpiTemplateProperty); } set { SetSource(PivotGridControl.FieldCellKpiTemplateProperty, value); } }
        /// <summary>
        /// Takes a DataTemplateSelector instance. The getter's type argument matches, so a subclass
        /// assigned here comes back typed only as the base selector.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellKpiTemplateSelector"), Category("Templates")]
        public DataTemplateSelector FieldCellKpiTemplateSelector { get { return this.GetValue<DataTemplateSelector>(PivotGridControl.FieldCellKpiTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldCellKpiTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellKpiTemplateSelector"), Category("Templates")]
		public MarkupExtension FieldCellKpiTemplateSelector_Source { get { return GetSource_(PivotGridControl.FieldCellKpiTemplateSelectorProperty); } set { SetSource(PivotGridControl.FieldCellKpiTemplateSelectorProperty, value); } }
        /// <summary>
        /// The DataTemplate for field cells, keyed by FieldCellTemplateProperty. The KPI variant
        /// above uses its own property, so setting one leaves the other untouched.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellTemplate"), Category("Templates")]
        public DataTemplate FieldCellTemplate { get { return this.GetValue<DataTemplate>(PivotGridControl.FieldCellTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldCellTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellTemplate"), Category("Templates")]
		public MarkupExtension FieldCellTemplate_Source { get { return GetSource_(PivotGridControl.FieldCellTemplateProperty); } set { SetSource(PivotGridControl.FieldCellTemplateProperty, value); } }
        /// <summary>
        /// The selector counterpart of FieldCellTemplate. Both can be present on the same style
        /// object, because each writes a different property field.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellTemplateSelector"), Category("Templates")]
        public DataTemplateSelector FieldCellTemplateSelector { get { return this.GetValue<DataTemplateSelector>(PivotGridControl.FieldCellTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldCellTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldCellTemplateSelector"), Category("Templates")]
		public MarkupExtension FieldCellTemplateSelector_Source { get { return GetSource_(PivotGridControl.FieldCellTemplateSelectorProperty); } set { SetSource(PivotGridControl.FieldCellTemplateSelectorProperty, value); } }
        /// <summary>
        /// The field generator members, a Style, a DataTemplate and a DataTemplateSelector, each
        /// map to their own dependency property. All three sit under the Data category.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldGeneratorStyle"), Category("Data")]
        public Style FieldGeneratorStyle { get { return this.GetValue<Style>(PivotGridControl.FieldGeneratorStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldGeneratorStyleProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldGeneratorStyle"), Category("Data")]
		public MarkupExtension FieldGeneratorStyle_Source { get { return GetSource_(PivotGridControl.FieldGeneratorStyleProperty); } set { SetSource(PivotGridControl.FieldGeneratorStyleProperty, value); } }
        /// <summary>
        /// A DataTemplate for field generation, keyed by FieldGeneratorTemplateProperty. It is
        /// independent of FieldGeneratorStyle above.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldGeneratorTemplate"), Category("Data")]
        public DataTemplate FieldGeneratorTemplate { get { return this.GetValue<DataTemplate>(PivotGridControl.FieldGeneratorTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldGeneratorTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldGeneratorTemplate"), Category("Data")]
		public MarkupExtension FieldGeneratorTemplate_Source { get { return GetSource_(PivotGridControl.FieldGeneratorTemplateProperty); } set { SetSource(PivotGridControl.FieldGeneratorTemplateProperty, value); } }
        /// <summary>
        /// Selector form of the generator template. Its _Source twin below lets a Binding provide
        /// the selector object.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldGeneratorTemplateSelector"), Category("Data")]
        public DataTemplateSelector FieldGeneratorTemplateSelector { get { return this.GetValue<DataTemplateSelector>(PivotGridControl.FieldGeneratorTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldGeneratorTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldGeneratorTemplateSelector"), Category("Data")]
		public MarkupExtension FieldGeneratorTemplateSelector_Source { get { return GetSource_(PivotGridControl.FieldGeneratorTemplateSelectorProperty); } set { SetSource(PivotGridControl.FieldGeneratorTemplateSelectorProperty, value); } }
        /// <summary>
        /// A Style under the Appearance category. The value is read back with Style as the type
        /// argument, like ErrorPanelStyle and FieldGeneratorStyle.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderContentStyle"), Category("Appearance")]
        public Style FieldHeaderContentStyle { get { return this.GetValue<Style>(PivotGridControl.FieldHeaderContentStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderContentStyleProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderContentStyle"), Category("Appearance")]
		public MarkupExtension FieldHeaderContentStyle_Source { get { return GetSource_(PivotGridControl.FieldHeaderContentStyleProperty); } set { SetSource(PivotGridControl.FieldHeaderContentStyleProperty, value); } }
        /// <summary>
        /// A DataTemplate for the header drag indicator, stored under
        /// FieldHeaderDragIndicatorTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderDragIndicatorTemplate"), Category("Templates")]
        public DataTemplate FieldHeaderDragIndicatorTemplate { get { return this.GetValue<DataTemplate>(PivotGridControl.FieldHeaderDragIndicatorTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderDragIndicatorTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderDragIndicatorTemplate"), Category("Templates")]
		public MarkupExtension FieldHeaderDragIndicatorTemplate_Source { get { return GetSource_(PivotGridControl.FieldHeaderDragIndicatorTemplateProperty); } set { SetSource(PivotGridControl.FieldHeaderDragIndicatorTemplateProperty, value); } }
        /// <summary>
        /// Template for header lists. It is paired with a selector property below, and the two are
        /// stored under different fields.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderListTemplate"), Category("Templates")]
        public DataTemplate FieldHeaderListTemplate { get { return this.GetValue<DataTemplate>(PivotGridControl.FieldHeaderListTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderListTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderListTemplate"), Category("Templates")]
		public MarkupExtension FieldHeaderListTemplate_Source { get { return GetSource_(PivotGridControl.FieldHeaderListTemplateProperty); } set { SetSource(PivotGridControl.FieldHeaderListTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderListTemplateSelector"), Category("Templates")]
        public DataTemplateSelector FieldHeaderListTemplateSelector { get { return this.GetValue<DataTemplateSelector>(PivotGridControl.FieldHeaderListTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderListTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderListTemplateSelector"), Category("Templates")]
		public MarkupExtension FieldHeaderListTemplateSelector_Source { get { return GetSource_(PivotGridControl.FieldHeaderListTemplateSelectorProperty); } set { SetSource(PivotGridControl.FieldHeaderListTemplateSelectorProperty, value); } }
        /// <summary>
        /// The main field header template. The list and tree view header templates nearby use
        /// distinct properties, so setting this one leaves them unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTemplate"), Category("Templates")]
        public DataTemplate FieldHeaderTemplate { get { return this.GetValue<DataTemplate>(PivotGridControl.FieldHeaderTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTemplate"), Category("Templates")]
		public MarkupExtension FieldHeaderTemplate_Source { get { return GetSource_(PivotGridControl.FieldHeaderTemplateProperty); } set { SetSource(PivotGridControl.FieldHeaderTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTemplateSelector"), Category("Templates")]
        public DataTemplateSelector FieldHeaderTemplateSelector { get { return this.GetValue<DataTemplateSelector>(PivotGridControl.FieldHeaderTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTemplateSelector"), Category("Templates")]
		public MarkupExtension FieldHeaderTemplateSelector_Source { get { return GetSource_(PivotGridControl.FieldHeaderTemplateSelectorProperty); } set { SetSource(PivotGridControl.FieldHeaderTemplateSelectorProperty, value); } }
        /// <summary>
        /// Tree view header template, keyed by FieldHeaderTreeViewTemplateProperty. Its selector
        /// follows as a separate property pair.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTreeViewTemplate"), Category("Templates")]
        public DataTemplate FieldHeaderTreeViewTemplate { get { return this.GetValue<DataTemplate>(PivotGridControl.FieldHeaderTreeViewTemplateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderTreeViewTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTreeViewTemplate"), Category("Templates")]
		public MarkupExtension FieldHeaderTreeViewTemplate_Source { get { return GetSource_(PivotGridControl.FieldHeaderTreeViewTemplateProperty); } set { SetSource(PivotGridControl.FieldHeaderTreeViewTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTreeViewTemplateSelector"), Category("Templates")]
        public DataTemplateSelector FieldHeaderTreeViewTemplateSelector { get { return this.GetValue<DataTemplateSelector>(PivotGridControl.FieldHeaderTreeViewTemplateSelectorProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeaderTreeViewTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeaderTreeViewTemplateSelector"), Category("Templates")]
		public MarkupExtension FieldHeaderTreeViewTemplateSelector_Source { get { return GetSource_(PivotGridControl.FieldHeaderTreeViewTemplateSelectorProperty); } set { SetSource(PivotGridControl.FieldHeaderTreeViewTemplateSelectorProperty, value); } }
        /// <summary>
        /// A double under the Layout category. NaN, infinity and negative values are not filtered
        /// here and reach SetValue as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeight"), Category("Layout")]
        public double FieldHeight { get { return this.GetValue<System.Double>(PivotGridControl.FieldHeightProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldHeightProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldHeight"), Category("Layout")]
		public MarkupExtension FieldHeight_Source { get { return GetSource_(PivotGridControl.FieldHeightProperty); } set { SetSource(PivotGridControl.FieldHeightProperty, value); } }
        /// <summary>
        /// Enum-typed, so XAML can name a member of FieldListAllowedLayouts directly. The getter
        /// returns the enum without a cast.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListAllowedLayouts"), Category("Customization Options")]
        public FieldListAllowedLayouts FieldListAllowedLayouts { get { return this.GetValue<FieldListAllowedLayouts>(PivotGridControl.FieldListAllowedLayoutsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListAllowedLayoutsProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListAllowedLayouts"), Category("Customization Options")]
		public MarkupExtension FieldListAllowedLayouts_Source { get { return GetSource_(PivotGridControl.FieldListAllowedLayoutsProperty); } set { SetSource(PivotGridControl.FieldListAllowedLayoutsProperty, value); } }
        /// <summary>
        /// Browsable(false) hides the factory from property grids. The value is an
        /// IColumnChooserFactory instance, which is an object rather than a literal and so is set
        /// from code or through the _Source route.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListFactory"), Browsable(false)]
        public DevExpress.Xpf.Core.IColumnChooserFactory FieldListFactory { get { return this.GetValue<DevExpress.Xpf.Core.IColumnChooserFactory>(PivotGridControl.FieldListFactoryProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListFactoryProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListFactory"), Browsable(false)]
		public MarkupExtension FieldListFactory_Source { get { return GetSource_(PivotGridControl.FieldListFactoryProperty); } set { SetSource(PivotGridControl.FieldListFactoryProperty, value); } }
        /// <summary>
        /// A bool under View Options, read back with Boolean as the type argument.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListIncludeVisibleFields"), Category("View Options")]
        public bool FieldListIncludeVisibleFields { get { return this.GetValue<System.Boolean>(PivotGridControl.FieldListIncludeVisibleFieldsProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListIncludeVisibleFieldsProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListIncludeVisibleFields"), Category("View Options")]
		public MarkupExtension FieldListIncludeVisibleFields_Source { get { return GetSource_(PivotGridControl.FieldListIncludeVisibleFieldsProperty); } set { SetSource(PivotGridControl.FieldListIncludeVisibleFieldsProperty, value); } }
        /// <summary>
        /// The current field list layout. It sits beside FieldListAllowedLayouts, but this wrapper
        /// does not check the chosen value against the allowed set.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListLayout"), Category("Customization Options")]
        public FieldListLayout FieldListLayout { get { return this.GetValue<FieldListLayout>(PivotGridControl.FieldListLayoutProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListLayoutProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListLayout"), Category("Customization Options")]
		public MarkupExtension FieldListLayout_Source { get { return GetSource_(PivotGridControl.FieldListLayoutProperty); } set { SetSource(PivotGridControl.FieldListLayoutProperty, value); } }
        /// <summary>
        /// The horizontal splitter position as a double. It is stored independently of
        /// FieldListSplitterY, so setting one never changes the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListSplitterX"), Category("Customization Options")]
        public double FieldListSplitterX { get { return this.GetValue<System.Double>(PivotGridControl.FieldListSplitterXProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListSplitterXProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListSplitterX"), Category("Customization Options")]
		public MarkupExtension FieldListSplitterX_Source { get { return GetSource_(PivotGridControl.FieldListSplitterXProperty); } set { SetSource(PivotGridControl.FieldListSplitterXProperty, value); } }
        /// <summary>
        /// The vertical counterpart of FieldListSplitterX, with no range check here.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListSplitterY"), Category("Customization Options")]
        public double FieldListSplitterY { get { return this.GetValue<System.Double>(PivotGridControl.FieldListSplitterYProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListSplitterYProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListSplitterY"), Category("Customization Options")]
		public MarkupExtension FieldListSplitterY_Source { get { return GetSource_(PivotGridControl.FieldListSplitterYProperty); } set { SetSource(PivotGridControl.FieldListSplitterYProperty, value); } }
        /// <summary>
        /// Hidden from property grids. It holds an IColumnChooserState, the same interface type as
        /// ExcelFieldListState, but under its own property field.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListState"), Browsable(false)]
        public DevExpress.Xpf.Core.IColumnChooserState FieldListState { get { return this.GetValue<DevExpress.Xpf.Core.IColumnChooserState>(PivotGridControl.FieldListStateProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListStateProperty, value); } }
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListState"), Browsable(false)]
		public MarkupExtension FieldListState_Source { get { return GetSource_(PivotGridControl.FieldListStateProperty); } set { SetSource(PivotGridControl.FieldListStateProperty, value); } }
        /// <summary>
        /// Its type is FieldListStyle, not System.Windows.Style, so a Style instance cannot be
        /// assigned here even though the name suggests one.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListStyle"), Category("Customization Options")]
        public FieldListStyle FieldListStyle { get { return this.GetValue<FieldListStyle>(PivotGridControl.FieldListStyleProperty, typeof(PivotGridControl)); } set { SetValue(PivotGridControl.FieldListStyleProperty, value); } }
        /// <summary>
        /// Like the other pairs, this _Source member and the typed accessor above both reference
        /// FieldListStyleProperty and carry matching description and Category attributes.
        /// </summary>
        [DXTypedStyleDescription(typeof(PivotGridControl), "FieldListStyle"), Category("Customization Options")]
		public MarkupExtension FieldListStyle_Source { get { return GetSource_(PivotGridControl.FieldListStyleProperty); } set { SetSource(PivotGridControl.FieldListStyleProperty, value); } }
    }
}
