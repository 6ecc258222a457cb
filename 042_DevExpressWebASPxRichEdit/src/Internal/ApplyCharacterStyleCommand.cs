/*
 * Applies a character style, named by the state object's Value, to the interval given by its
 * Position and Length. When the document has no style of that name, a preset style with exactly
 * that name is copied in first. Its linked paragraph style is copied along with it, and the two
 * copies are linked.
 */
using System;
using System.Collections;
using System.Linq;
using DevExpress.Web.ASPxRichEdit.Export;
using DevExpress.XtraRichEdit.Model;
namespace DevExpress.Web.ASPxRichEdit.Internal
{
	public class ApplyCharacterStyleCommand : WebRichEditStateBasedCommand<IntervalCommandState>
	{
		public ApplyCharacterStyleCommand(CommandManager commandManager, Hashtable parameters)
			: base(commandManager, parameters)
		{
		}
		public override CommandType Type { get { return CommandType.ApplyCharacterStyle; } }
		protected override bool IsEnabled() 
		{
			return true;
		}
		protected override void PerformModifyModelCore(IntervalCommandState stateObject)
		{
			// Empty or negative intervals leave the document untouched and skip the style lookup.
			if(stateObject.Length<=0)
				return;
			string styleName = (string)stateObject.Value;
			int styleIndex = DocumentModel.CharacterStyles.GetStyleIndexByName(styleName);
			// A negative index means the document has no style with this name.
			if(styleIndex < 0) {
				CharacterStyle characterStyle = RichEditPresetStylesHelper.PresetCharacterStyles.FirstOrDefault<CharacterStyle>(s => s.StyleName == styleName);
				if(characterStyle != null) {
					// Copy returns the index the copied style gets in this document's character
					// styles, which replaces the negative lookup result.
					styleIndex = characterStyle.Copy(DocumentModel);
					if(characterStyle.HasLinkedStyle) {
						// The linked paragraph style is copied too, and the link is recreated
						// between the two copies inside this document.
						int paragraphStyleIndex = characterStyle.LinkedStyle.Copy(DocumentModel);
						DocumentModel.StyleLinkManager.CreateLink(DocumentModel.ParagraphStyles[paragraphStyleIndex], DocumentModel.CharacterStyles[styleIndex]);
					}
				}
			}
			PieceTable.ApplyCharacterStyle(stateObject.Position, stateObject.Length, styleIndex, false);
		}
		protected override bool IsValidOperation()
		{
			return Manager.Client.DocumentCapabilitiesOptions.CharacterStyleAllowed;
		}
		protected override bool CanModifyModel(IntervalCommandState stateObject) {
			// When the interval's last position is the document's end position, one fewer
			// character is checked: Position 10 and Length 5 with end position 14 checks a length
			// of 4.
			return PieceTable.CanEditRange(stateObject.Position, stateObject.Position + stateObject.Length - 1 == PieceTable.DocumentEndLogPosition ? stateObject.Length - 1 : stateObject.Length);
		}
	}
}
