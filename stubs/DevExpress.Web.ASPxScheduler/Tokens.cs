// Stand-in for the scheduler core's mapping tokens that fragment 004's mapping classes extend: for each mapped member, the words
// (tokens) by which a host's data field may name it.
using System.Collections.Generic;
using DevExpress.Web.ASPxScheduler;

namespace DevExpress.XtraScheduler.Native {
    /// <summary>A member that a data field maps to, with the other words that mean it.</summary>
    public class TokenInfo {
        public List<string> Synonyms { get; } = new List<string>();
    }
    /// <summary>The tokens of the appointment's members (subject, start, end ...).</summary>
    public class AppointmentMappingsTokenInfos : MappingsTokenInfos {
        public AppointmentMappingsTokenInfos() {
            foreach(string member in new[] { "Subject", "Description", "Location", "Start", "End", "AllDay", "Label", "Status", "Type", "ResourceId" }) {
                TokenInfo info = new TokenInfo();
                info.Synonyms.Add(member.ToLowerInvariant());
                Add(member, new TokenInfoDictionary { { member.ToLowerInvariant(), info } });
            }
            AddPercentCompleteTokenInfoDictionary();
        }
        protected internal virtual void AddPercentCompleteTokenInfoDictionary() {
            TokenInfo info = new TokenInfo();
            info.Synonyms.Add("percent");
            Add("PercentComplete", new TokenInfoDictionary { { "percentcomplete", info } });
        }
    }
    /// <summary>The tokens of the resource's members (id, caption, parent id).</summary>
    public class ResourceMappingsTokenInfos : MappingsTokenInfos {
        public ResourceMappingsTokenInfos() {
            TokenInfo caption = new TokenInfo();
            caption.Synonyms.Add("name");
            Add("Caption", new TokenInfoDictionary { { "caption", caption } });
            AddIdTokenInfoDictionary();
            AddParentIdTokenInfoDictionary();
        }
        protected internal virtual void AddIdTokenInfoDictionary() { Add("Id", CreateIdTokenInfoDictionary()); }
        protected internal virtual TokenInfoDictionary CreateIdTokenInfoDictionary() { return new TokenInfoDictionary { { "id", new TokenInfo() } }; }
        protected internal virtual void AddParentIdTokenInfoDictionary() { Add("ParentId", new TokenInfoDictionary { { "parentid", new TokenInfo() } }); }
        /// <summary>Resources also go by the words for people who attend.</summary>
        public void AppendResourceSynonymsAsAttendants(TokenInfo tokenInfo) {
            foreach(string word in new[] { "attendee", "attendant", "person", "owner" }) if(!tokenInfo.Synonyms.Contains(word)) tokenInfo.Synonyms.Add(word);
        }
    }
}
