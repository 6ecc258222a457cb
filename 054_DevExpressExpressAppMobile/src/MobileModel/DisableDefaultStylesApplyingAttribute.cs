/*
 * Marker attribute with no members that can only be put on classes.
 */
using System;

namespace DevExpress.ExpressApp.Mobile.MobileModel {
	[AttributeUsage(AttributeTargets.Class)]
	public class DisableDefaultStylesApplyingAttribute : Attribute {
	}
}
