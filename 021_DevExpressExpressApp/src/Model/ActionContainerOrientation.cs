/*
 * Two layout directions; Horizontal is the first member, value 0, so it is what an unset field
 * holds.
 */
namespace DevExpress.ExpressApp.Model {
	public enum ActionContainerOrientation {
		Horizontal,
		Vertical
	}
}
