/*
 * Holds a pair of string values, Tag and Data, with no behavior.
 */
namespace DevExpress.ExpressApp.Security.ClientServer {
	internal class UserCustomValue {

		public string Tag { get; set; }
		public string Data { get; set; }

	}
}
