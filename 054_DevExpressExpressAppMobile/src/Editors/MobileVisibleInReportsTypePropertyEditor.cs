/*
 * Narrows the type property editor's list to the types that the visible-in-reports indicator
 * reports as visible in reports.
 */
using System;
using DevExpress.ExpressApp.Mobile.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.DC;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileVisibleInReportsTypePropertyEditor : MobileTypePropertyEditor {
		public MobileVisibleInReportsTypePropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) {
		}
		protected override bool IsSuitableType(Type type) {
			bool result = false;
			ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(type);
			// A type not found in the types info, or one the indicator leaves unset, keeps the
			// false default and is excluded.
			if(typeInfo != null) {
				VisibleInReportsIndicator.Instance.GetIsVisibleInReports(typeInfo, ref result);
			}
			return result;
		}
	}
}
