/*
 * Adapts the token dictionaries for the web scheduler. The appointment variant registers no
 * percent-complete tokens. The resource variant registers its id tokens under "ResourceId" and
 * registers no parent-id tokens.
 */
namespace DevExpress.Web.ASPxScheduler.Internal {
	#region using
	using DevExpress.Utils;
	using DevExpress.XtraScheduler.Native;
	#endregion
	#region ASPxAppointmentMappingsTokenInfos
	public class ASPxAppointmentMappingsTokenInfos : AppointmentMappingsTokenInfos {
		protected internal override void AddPercentCompleteTokenInfoDictionary() {
		} 
	}
	#endregion
	#region ASPxResourceMappingsTokenInfos
	public class ASPxResourceMappingsTokenInfos : ResourceMappingsTokenInfos {
		protected internal override void AddIdTokenInfoDictionary() {
			Add("ResourceId", CreateIdTokenInfoDictionary());
		}
		protected internal override TokenInfoDictionary CreateIdTokenInfoDictionary() {
			TokenInfoDictionary result = new TokenInfoDictionary();
			// A single TokenInfo is stored under all three keys. Synonyms appended to it therefore
			// apply to "resource", "resourceId" and "id" alike.
			TokenInfo tokenInfo = new TokenInfo();
			AppendResourceSynonymsAsAttendants(tokenInfo);
			result.Add("resource", tokenInfo);
			result.Add("resourceId", tokenInfo);
			result.Add("id", tokenInfo);
			return result;
		}
		protected internal override void AddParentIdTokenInfoDictionary() {
		}
	}
	#endregion
}
