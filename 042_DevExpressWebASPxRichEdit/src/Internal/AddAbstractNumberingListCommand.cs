/*
 * Turns a client-sent description of an abstract numbering list into a model object and appends it
 * to the document's abstract numbering lists. PerformModifyModel reads an id, a deleted flag and
 * an array of level hashtables from ServerParameters. It converts each level's character,
 * list-level and paragraph hashtables into a new ListLevel stored at that level's array position.
 * IsValidOperation ties the command to the client's numbering capability options, while IsEnabled
 * and CanModifyModel return true unconditionally.
 */
using System;
using System.Collections;
using DevExpress.Web.ASPxRichEdit.Export;
using DevExpress.XtraRichEdit.Model;
namespace DevExpress.Web.ASPxRichEdit.Internal
{
	public class AddAbstractNumberingListCommand : WebRichEditUpdateModelCommandBase
	{
		public AddAbstractNumberingListCommand(CommandManager commandManager, Hashtable parameters) : base(commandManager, parameters)
		{
		}
		public override CommandType Type { get { return CommandType.AddAbstractNumberingList; } }
		protected override bool IsEnabled()
		{
			return true;
		}
		protected override void PerformModifyModel()
		{
			AbstractNumberingList numberingList = new AbstractNumberingList(DocumentModel);
			// The id is taken as sent by the client under InnerId; nothing here generates it or
			// checks it for uniqueness.
			numberingList.SetId(JSONImportHelper.HtValue<int>(ServerParameters, JSONAddAbstractNumberingListCommandPropery.InnerId));
			numberingList.Deleted = JSONImportHelper.HtBool(ServerParameters, JSONAddAbstractNumberingListCommandPropery.Deleted);
			ArrayList jsonLevels = JSONImportHelper.HtValue<ArrayList>(ServerParameters, JSONAddAbstractNumberingListCommandPropery.Levels);
			// Level numbers follow array order: the third hashtable in Levels becomes level 2
			// through SetLevel(i, ...).
			for (int i = 0;  i < jsonLevels.Count; i++) {
				Hashtable levelHt = (Hashtable)jsonLevels[i];
				ListLevel listLevel = new ListLevel(DocumentModel);
				Hashtable paragraphPropHt = JSONImportHelper.HtValue<Hashtable>(levelHt, JSONAddAbstractNumberingListCommandPropery.ParagraphProperties);
				Hashtable listLevelPropHt = JSONImportHelper.HtValue<Hashtable>(levelHt, JSONAddAbstractNumberingListCommandPropery.ListLevelProperties);
				Hashtable charHt = JSONImportHelper.HtValue<Hashtable>(levelHt, JSONAddAbstractNumberingListCommandPropery.CharacterProperties);
				// Character properties need the work session's font cache and the document model
				// in addition to the hashtable, unlike the list-level and paragraph conversions
				// below.
				CharacterFormattingExporter.ApplyHashtableToCharacterProperties(listLevel.CharacterProperties, charHt, WorkSession.FontInfoCache, DocumentModel);
				ListLevelPropertiesExporter.FromHashtable(listLevelPropHt, listLevel.ListLevelProperties);
				ParagraphFormattingExporter.ApplyHashtableToParagraphProperties(listLevel.ParagraphProperties, paragraphPropHt);
				numberingList.SetLevel(i, listLevel);
			}
			// The list joins the model's collection only after every level is filled, so an
			// exception while converting a level leaves the collection unchanged.
			DocumentModel.AbstractNumberingLists.Add(numberingList);
		}
		/// <summary>
		/// Passes if any one of bulleted, multi-level or simple numbering is allowed; only
		/// disabling all three rejects the command.
		/// </summary>
		protected override bool IsValidOperation() {
			return Manager.Client.DocumentCapabilitiesOptions.Numbering.BulletedAllowed || Manager.Client.DocumentCapabilitiesOptions.Numbering.MultiLevelAllowed || Manager.Client.DocumentCapabilitiesOptions.Numbering.SimpleAllowed;
		}
		protected override bool CanModifyModel()
		{
			return true;
		}
	}
}
