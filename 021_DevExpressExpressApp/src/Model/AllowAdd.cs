/*
 * A three-state choice: Default, value 0, is what an unset field holds, kept apart from an
 * explicit True or False.
 */
namespace DevExpress.ExpressApp.Model {
	public enum AllowAdd {
		Default,
		True,
		False
	}
}
