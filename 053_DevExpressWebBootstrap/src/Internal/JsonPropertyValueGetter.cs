/*
 * Parameterless delegate that returns an untyped object, used as a callback to produce a value
 * when it is invoked.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public delegate object JsonPropertyValueGetter();
}
