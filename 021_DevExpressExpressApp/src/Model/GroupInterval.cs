/*
 * Date grouping modes with explicit sequential values and no Flags attribute, so Year (3) is its
 * own mode, not Day combined with Month.
 */
namespace DevExpress.ExpressApp.Model {
	public enum GroupInterval {
		None = 0,
		Day = 0x00000001,
		Month = 0x00000002,
		Year = 0x00000003,
		Smart = 0x00000004
	}
}
