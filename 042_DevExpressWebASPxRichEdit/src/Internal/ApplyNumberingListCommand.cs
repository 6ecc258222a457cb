/*
 * Puts every paragraph that the state interval touches into one numbering list at one level, or
 * strips numbering from them. Value holds the list index and the level. The two sentinel list
 * indices mean removal only. Any other index is bounds-checked against the document's numbering
 * lists and that list's levels before any paragraph is changed.
 */
using System;
using System.Collections;
using DevExpress.XtraRichEdit.Model;
namespace DevExpress.Web.ASPxRichEdit.Internal
{
	public class ApplyNumberingListCommand : WebRichEditStateBasedCommand<IntervalCommandState>
	{
		public ApplyNumberingListCommand(CommandManager commandManager, Hashtable parameters) : base(commandManager, parameters)
		{
		}
		public override CommandType Type { get { return CommandType.ApplyNumberingList; } }
		protected override bool IsEnabled()
		{
			return true;
		}
		protected override void PerformModifyModelCore(IntervalCommandState stateObject)
		{
			ArrayList value = (ArrayList)stateObject.Value;
			// Fewer than two entries leaves the document unchanged.
			if(value == null || value.Count < 2)
				return;
			int listIndexValue = Convert.ToInt32(value[0]);
			NumberingListIndex numberingListIndex = new NumberingListIndex(listIndexValue);
			int level = Convert.ToInt32(value[1]);
			bool applyList = numberingListIndex != NumberingListIndex.ListIndexNotSetted && numberingListIndex != NumberingListIndex.NoNumberingList;
			if(applyList) {
				// With three numbering lists, indices 0 to 2 pass; an out-of-range list or level
				// ends the command without touching any paragraph.
				if(listIndexValue < 0 || listIndexValue >= DocumentModel.NumberingLists.Count)
					return;
				if(level < 0 || level >= DocumentModel.NumberingLists[numberingListIndex].Levels.Count)
					return;
			}
			ParagraphIndex paragraphIndex = PieceTable.FindParagraphIndex(stateObject.Position);
			DocumentLogPosition documentLogPosition = stateObject.Position + stateObject.Length;
			while(true) {
				Paragraph paragraph = PieceTable.Paragraphs[paragraphIndex];
				// Existing numbering is removed first, so a paragraph already in a list ends up
				// only in the new one, or in none when removing.
				if(paragraph.IsInList())
					PieceTable.RemoveNumberingFromParagraph(paragraph);
				if(applyList)
					PieceTable.AddNumberingListToParagraph(paragraph, numberingListIndex, level);
				// Stops at the paragraph whose end reaches the interval end: Position 0 and Length
				// 12 over paragraphs at 0–5 and 5–20 processes both, since 5 is below 12 and 20 is
				// not.
				if((paragraph.LogPosition + paragraph.Length) >= documentLogPosition)
					break;
				// A second exit for a paragraph that ends past the document end position, so the
				// loop does not advance from there.
				if((paragraph.LogPosition + paragraph.Length) > PieceTable.DocumentEndLogPosition)
					break;
				paragraphIndex++;
			}
		}
		protected override bool IsValidOperation() {
			return Manager.Client.DocumentCapabilitiesOptions.Numbering.BulletedAllowed || Manager.Client.DocumentCapabilitiesOptions.Numbering.MultiLevelAllowed || Manager.Client.DocumentCapabilitiesOptions.Numbering.SimpleAllowed;
		}
		protected override bool CanModifyModel(IntervalCommandState stateObject) {
			// Same range rule as in ApplyCharacterStyleCommand: a final position at the document
			// end is left out of the edit check.
			return PieceTable.CanEditRange(stateObject.Position, stateObject.Position + stateObject.Length - 1 == PieceTable.DocumentEndLogPosition ? stateObject.Length - 1 : stateObject.Length);
		}
	}
}
