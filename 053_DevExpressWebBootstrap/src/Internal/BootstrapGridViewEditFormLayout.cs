/*
 * Lays out the grid's edit form by scanning a grid of row and column cells. Each placed rectangle
 * becomes one editor item, and runs of uncovered cells become empty items. CreateLayout builds an
 * instance and returns its Layout, which holds one item list per row.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Drawing;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapGridViewEditFormLayout : GridViewEditFormLayout {
        public BootstrapGridViewEditFormLayout(BootstrapGridView grid)
            : base(grid) {
        }
        public static List<List<GridViewEditFormLayoutItem>> CreateLayout(BootstrapGridView grid) {
            var layout = new BootstrapGridViewEditFormLayout(grid);
            return layout.Layout;
        }
        protected override int GetColSpan(GridViewDataColumn column) {
            // A positive per-column span wins, otherwise the grid-wide EditFormColumnSpan is used.
            // The result is capped at ColCount and falls back to 6 when it is not positive, so
            // span 8 with ColCount 6 gives 6, and both spans 0 gives 6.
            int colSpan = column.EditFormSettings.ColumnSpan > 0 ? column.EditFormSettings.ColumnSpan : ((BootstrapGridViewEditingSettings)Grid.SettingsEditing).EditFormColumnSpan;
            var result = Math.Min(colSpan, ColCount);
            if(result <= 0)
                return 6;
            return result;
        }
        public override void BuildLayout() {
            // With no columns left to place, nothing is added to Layout.
            if(Columns.Count == 0)
                return;
            int colCount = ColCount;
            var maxRow = Rectangles.Keys.Max<Rectangle>(r => r.Bottom);
            for(var row = 0; row < maxRow; row++) {
                var layoutColumnItems = new List<GridViewEditFormLayoutItem>();
                Layout.Add(layoutColumnItems);
                int accumulatedWidth = 0;
                for(var col = 0; col < colCount; col++) {
                    // FirstOrDefault yields Rectangle.Empty when no rectangle covers this cell,
                    // and that counts as a gap.
                    var rect = Rectangles.Keys.FirstOrDefault(r => r.Contains(col, row));
                    if(rect == Rectangle.Empty) {
                        accumulatedWidth += MaxCellCountInLayoutColumn[col];
                        continue;
                    }
                    if(accumulatedWidth > 0) {
                        CreateEmptyItem(layoutColumnItems, accumulatedWidth);
                        accumulatedWidth = 0;
                    }
                    var column = Rectangles[rect];
                    // A rectangle covering several cells is met again after its first cell.
                    // Removing its column makes those later hits skip without adding gap width.
                    if(!Columns.Contains(column))
                        continue;
                    Columns.Remove(column);
                    // Sums the cell counts of the layout columns the rectangle covers. With counts
                    // [2,3,1] and a rectangle at X 1 with width 2, this gives 4.
                    int cellIndex = Enumerable.Sum(MaxCellCountInLayoutColumn.Skip(rect.X).Take(rect.Width));
                    CreateEditorItem(layoutColumnItems, column, cellIndex, rect.Height, ASPxColumnCaptionLocation.Default);
                }
                if(accumulatedWidth > 0)
                    CreateEmptyItem(layoutColumnItems, accumulatedWidth);
            }
        }
    }
}
