/*
 * Typed style and trigger-condition classes for UniformGrid, built on the Panel typed-style bases
 * and exposing the grid's three layout counts as int members. Each member forwards to
 * GetValue<int> or SetValue, keyed by the matching UniformGrid dependency property. The style also
 * adds a _Source twin per property that routes a MarkupExtension through GetSource_ and SetSource
 * for the same dependency property.
 */
using System;
using System.ComponentModel;
namespace System.Windows.Controls.Primitives.TypedStyles {
    public class UniformGridStyle : System.Windows.Controls.TypedStyles.PanelStyle {
        /// <summary>
        /// Overrides the Panel target type inherited from the base style with UniformGrid.
        /// </summary>
        protected override Type GetTargetType() { return typeof(UniformGrid); }
        /// <summary>
        /// No range check happens here: the int goes straight to SetValue, so negative or zero
        /// counts are passed on as given.
        /// </summary>
        [Description("Gets or sets the number of columns that are in the grid.  ")]
        public int Columns { get { return GetValue<int>(UniformGrid.ColumnsProperty, typeof(UniformGrid)); } set { SetValue(UniformGrid.ColumnsProperty, value); } }
        [Description("Gets or sets the number of columns that are in the grid.  ")]
        public System.Windows.Markup.MarkupExtension Columns_Source { get { return GetSource_(UniformGrid.ColumnsProperty); } set { SetSource(UniformGrid.ColumnsProperty, value); } }
        
        /// <summary>
        /// FirstColumn is stored independently of Columns; this class never compares the two.
        /// </summary>
        [Description("Gets or sets the number of leading blank cells in the first row of the grid.  ")]
        public int FirstColumn { get { return GetValue<int>(UniformGrid.FirstColumnProperty, typeof(UniformGrid)); } set { SetValue(UniformGrid.FirstColumnProperty, value); } }
        [Description("Gets or sets the number of leading blank cells in the first row of the grid.  ")]
        public System.Windows.Markup.MarkupExtension FirstColumn_Source { get { return GetSource_(UniformGrid.FirstColumnProperty); } set { SetSource(UniformGrid.FirstColumnProperty, value); } }
        
        [Description("Gets or sets the number of rows that are in the grid.  ")]
        public int Rows { get { return GetValue<int>(UniformGrid.RowsProperty, typeof(UniformGrid)); } set { SetValue(UniformGrid.RowsProperty, value); } }
        [Description("Gets or sets the number of rows that are in the grid.  ")]
        public System.Windows.Markup.MarkupExtension Rows_Source { get { return GetSource_(UniformGrid.RowsProperty); } set { SetSource(UniformGrid.RowsProperty, value); } }
        
    }
    /// <summary>
    /// Trigger counterpart with the same three int members and no _Source twins, so conditions take
    /// typed literals only.
    /// </summary>
    public class UniformGridTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
        [Description("Gets or sets the number of columns that are in the grid.  ")]
        public int Columns { get { return GetValue<int>(UniformGrid.ColumnsProperty, typeof(UniformGrid)); } set { SetValue(UniformGrid.ColumnsProperty, value); } }
        [Description("Gets or sets the number of leading blank cells in the first row of the grid.  ")]
        public int FirstColumn { get { return GetValue<int>(UniformGrid.FirstColumnProperty, typeof(UniformGrid)); } set { SetValue(UniformGrid.FirstColumnProperty, value); } }
        [Description("Gets or sets the number of rows that are in the grid.  ")]
        public int Rows { get { return GetValue<int>(UniformGrid.RowsProperty, typeof(UniformGrid)); } set { SetValue(UniformGrid.RowsProperty, value); } }
        
    }
}
