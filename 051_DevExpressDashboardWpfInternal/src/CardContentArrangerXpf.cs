/*
 * Adapts the shared CardContentArranger to ICardContentArranger by passing calls through to it.
 * The caption flag becomes IgnoreMargins, so margins are dropped when no caption is shown.
 */
using System.Drawing;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Viewer;

namespace DevExpress.DashboardWpf.Internal {
	public class CardContentArrangerXpf : ICardContentArranger {
		readonly CardContentArranger arranger = new CardContentArranger();
		public System.Drawing.Rectangle CalcCardBounds(int index) {
			return arranger.CalcCardBounds(index);
		}
		public Size GetVirtualSize(Size size) {
			// The second argument passed to the shared arranger is always 0 here.
			return arranger.GetVirtualSize(size, 0);
		}
		public void Update(System.Drawing.Size size, int itemsCount, ContentArrangementMode arrangementMode, int lineCount, bool caption) {
			arranger.Update(size, itemsCount, arrangementMode, lineCount);
			arranger.IgnoreMargins = !caption;
		}
		public int GetHitCellIndex(System.Drawing.Point point) {
			return arranger.GetHitCellIndex(point);
		}
		public Size ItemSize { 
			get { 
				var size = arranger.CellSize;
				return new Size(size.Width, arranger.CellSize.Height);
			} 
		}
		public Size ItemMargin { get { return arranger.ItemMargin; } }
	}
}
