/*
 * Builds a map from reminder client id to flag out of a client object whose items must be
 * DictionaryEntry values holding booleans; any other item or value type makes the casts throw.
 */
using System.Collections;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class ClientIgnoredRemindersHash : Dictionary<ReminderClientId, bool> {
		public static ClientIgnoredRemindersHash FromClientObject(IEnumerable source) {
			ClientIgnoredRemindersHash result = new ClientIgnoredRemindersHash();
			source.Cast<DictionaryEntry>().ToList().ForEach(p => result.Add(new ReminderClientId(p.Key.ToString()), (bool)p.Value));
			return result;
		}
	}
}
