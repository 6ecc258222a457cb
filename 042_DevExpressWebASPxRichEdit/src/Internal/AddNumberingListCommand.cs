/*
 * Creates a numbering list that refers to an existing abstract list by index, fills its levels
 * from the client's level array, and appends it to the document's numbering lists. Each level
 * entry becomes either an override level or a reference level. An override level is built from
 * character, list-level and paragraph hashtables in the same way as abstract list levels. A
 * reference level defers to the list's own level and carries only restart settings. CanModifyModel
 * and IsEnabled return true unconditionally.
 */
using System;
using System.Collections;
using DevExpress.Web.ASPxRichEdit.Export;
using DevExpress.XtraRichEdit.Model;
namespace DevExpress.Web.ASPxRichEdit.Internal
{
	public class AddNumberingListCommand : WebRichEditUpdateModelCommandBase
	{
		public AddNumberingListCommand(CommandManager commandManager, Hashtable parameters) : base(commandManager, parameters)
		{
		}
		public override CommandType Type { get { return CommandType.AddNumberingList; } }
		protected override bool CanModifyModel()
		{
			return true;
		}
		protected override bool IsEnabled()
		{
			return true;
		}
		protected override void PerformModifyModel()
		{
			// The abstract list index is used as sent; it is not compared with the number of
			// abstract lists here.
			NumberingList numberingList = new NumberingList(DocumentModel, new AbstractNumberingListIndex(JSONImportHelper.HtValue<int>(ServerParameters, JSONAddAbstractNumberingListCommandPropery.AbstractNumberingListIndex)));
			numberingList.SetId(JSONImportHelper.HtValue<int>(ServerParameters, JSONAddAbstractNumberingListCommandPropery.InnerId));
			ArrayList levels = JSONImportHelper.HtValue<ArrayList>(ServerParameters, JSONAddAbstractNumberingListCommandPropery.Levels);
			// As with abstract lists, array position i becomes the level number.
			for (int i = 0; i < levels.Count; i++) {
				Hashtable level = (Hashtable)levels[i];
				string value = JSONImportHelper.StringKey(JSONAddAbstractNumberingListCommandPropery.InnerId);
				// The presence of an InnerId key decides the level kind: an entry with it becomes
				// an OverrideListLevel with its own formatting, an entry without it becomes a
				// reference level.
				if (level[value] != null) {
					OverrideListLevel overrideListLevel = new OverrideListLevel(DocumentModel);
					Hashtable paragraphPropHt = JSONImportHelper.HtValue<Hashtable>(level, JSONAddAbstractNumberingListCommandPropery.ParagraphProperties);
					Hashtable listLevelPropHt = JSONImportHelper.HtValue<Hashtable>(level, JSONAddAbstractNumberingListCommandPropery.ListLevelProperties);
					Hashtable charHt = JSONImportHelper.HtValue<Hashtable>(level, JSONAddAbstractNumberingListCommandPropery.CharacterProperties);
					CharacterFormattingExporter.ApplyHashtableToCharacterProperties(overrideListLevel.CharacterProperties, charHt, WorkSession.FontInfoCache, DocumentModel);
					ListLevelPropertiesExporter.FromHashtable(listLevelPropHt, overrideListLevel.ListLevelProperties);
					ParagraphFormattingExporter.ApplyHashtableToParagraphProperties(overrideListLevel.ParagraphProperties, paragraphPropHt);
					numberingList.SetLevel(i, overrideListLevel);
				}
				else {
					// The reference level is bound to this list and to position i, and only the
					// restart flag and start number are read for it.
					NumberingListReferenceLevel referenceLevel = new NumberingListReferenceLevel(numberingList, i);
					referenceLevel.SetOverrideStart(JSONImportHelper.HtBool(level, JSONAddAbstractNumberingListCommandPropery.OverrideStart));
					referenceLevel.NewStart = JSONImportHelper.HtValue<int>(level, JSONAddAbstractNumberingListCommandPropery.NewStart);
					numberingList.SetLevel(i, referenceLevel);
				}
			}
			// Added only after all levels are set, so a failing level leaves NumberingLists
			// unchanged.
			DocumentModel.NumberingLists.Add(numberingList);
		}
	}
}
