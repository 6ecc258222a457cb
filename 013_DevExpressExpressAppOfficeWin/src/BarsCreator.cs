/*
 * Creates the toolbar bars for a RichEditControl and trims them to a fixed selection. A static
 * table, filled once in the static constructor, maps bar types to the item types kept on them.
 * CreateBarManager asks the control for the bars of the requested toolbar type and numbers and
 * names every item. It then hides bars that have no listed items, strips unlisted items from the
 * rest, and lays the remaining bars side by side in dock row 0 in the manager's order.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.IO.Compression;
using DevExpress.XtraRichEdit.UI;
using DevExpress.XtraRichEdit;
using DevExpress.XtraBars;

namespace DevExpress.ExpressApp.Office.Win {
    public static class BarsCreator {
        /// <summary>
        /// Keys are bar types and values are the item types kept on that bar; a null value marks a
        /// bar to hide entirely.
        /// </summary>
        static Dictionary<Type, List<Type>> BarItemsTypes;
        static BarsCreator() {
            BarItemsTypes = new Dictionary<Type, List<Type>>();
            BarItemsTypes[typeof(CommonBar)] = new List<Type>() { typeof(UndoItem), typeof(RedoItem) };
            BarItemsTypes[typeof(FileInfoBar)] = null;
            BarItemsTypes[typeof(ClipboardBar)] = new List<Type>() { typeof(PasteItem), typeof(CutItem), typeof(CopyItem) };
            BarItemsTypes[typeof(FontBar)] = new List<Type>() { typeof(ChangeFontNameItem), typeof(ChangeFontSizeItem), typeof(ToggleFontBoldItem), typeof(ToggleFontItalicItem), typeof(ToggleFontUnderlineItem), typeof(ChangeFontColorItem), typeof(ChangeFontHighlightColorItem), typeof(ClearFormattingItem), typeof(ShowFontFormItem) };
            BarItemsTypes[typeof(ParagraphBar)] = new List<Type>() { typeof(ToggleBulletedListItem), typeof(ToggleNumberingListItem), typeof(DecreaseIndentItem), typeof(IncreaseIndentItem), typeof(ToggleParagraphAlignmentLeftItem), typeof(ToggleParagraphAlignmentCenterItem), typeof(ToggleParagraphAlignmentRightItem), typeof(ToggleParagraphAlignmentJustifyItem), typeof(ShowParagraphFormItem) };
            BarItemsTypes[typeof(StylesBar)] = null;
            BarItemsTypes[typeof(EditingBar)] = null;
            BarItemsTypes[typeof(PagesBar)] = null;
            BarItemsTypes[typeof(TablesBar)] = new List<Type>() { typeof(InsertTableItem) };
            BarItemsTypes[typeof(IllustrationsBar)] = new List<Type>() { typeof(InsertPictureItem), typeof(InsertFloatingPictureItem) };
            BarItemsTypes[typeof(LinksBar)] = new List<Type>() { typeof(InsertHyperlinkItem) };
            BarItemsTypes[typeof(HeaderFooterBar)] = null;
            BarItemsTypes[typeof(TextBar)] = null;
            BarItemsTypes[typeof(SymbolsBar)] = null;
            BarItemsTypes[typeof(TableStyleOptionsBar)] = null;
            BarItemsTypes[typeof(TableStylesBar)] = null;
            BarItemsTypes[typeof(TableDrawBordersBar)] = null;
            BarItemsTypes[typeof(TableTableBar)] = null;
            BarItemsTypes[typeof(TableRowsAndColumnsBar)] = null;
            BarItemsTypes[typeof(TableMergeBar)] = null;
            BarItemsTypes[typeof(TableCellSizeBar)] = null;
            BarItemsTypes[typeof(TableAlignmentBar)] = null;
            BarItemsTypes[typeof(FloatingPictureShapeStylesBar)] = null;
            BarItemsTypes[typeof(FloatingPictureArrangeBar)] = null;
        }
        public static BarManager CreateBarManager(RichEditControl richEditControl, RichEditToolbarType richEditToolbarType) {
            // The bars come from the control's CreateBars call, run as a delegate through
            // SVGIconsRemover.Execute, whose return value is cast to BarManager.
            BarManager result = SVGIconsRemover.Execute<BarManager>(delegate() { return (BarManager)richEditControl.CreateBars(richEditToolbarType); });
            // dockCol advances only for visible bars, so they take columns 0, 1, 2 and so on with
            // no gaps, while id runs across all bars.
            int dockCol = 0;
            int id = 0;
            foreach (Bar bar in result.Bars)
            {
                foreach (BarItemLink link in bar.ItemLinks)
                {
                    // Ids are assigned before unlisted links are removed, so removed items still
                    // use up ids. Post-increment gives the first item Id 0 but Name "Name1", and
                    // the next Id 1 and "Name2".
                    link.Item.Id = id++;
                    link.Item.Name = "Name" + id;
                }
                bar.BarName = bar.GetType().Name;
                List<Type> visibleItemTypes;
                // A bar type missing from the table also yields null and is hidden just like the
                // ones mapped to null.
                BarItemsTypes.TryGetValue(bar.GetType(), out visibleItemTypes);
                if (visibleItemTypes == null)
                {
                    bar.Visible = false;
                    // Hidden bars go to dock row 1 and keep whatever DockCol they already had.
                    bar.DockRow = 1;
                }
                else
                {
                    // The links to drop are copied to a list first because removing from ItemLinks
                    // while enumerating it would break the enumeration. For example, only the
                    // Paste, Cut and Copy items survive on ClipboardBar.
                    List<BarItemLink> links = bar.ItemLinks.Where(l => !visibleItemTypes.Contains(l.Item.GetType())).ToList();
                    foreach (BarItemLink link in links)
                        bar.RemoveLink(link);
                    bar.DockCol = dockCol++;
                    bar.DockRow = 0;
                }
                bar.ApplyDockRowCol();
            }
            result.AllowQuickCustomization = false;
            return result;
        }
    }
}
