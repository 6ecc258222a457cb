/*
 * Edits a property whose value is a Type. The selectable types come from the standard values of
 * the member's type converter, filtered by the overridable IsSuitableType, and are cached as
 * lookup items: the title is the converter's string, the value is the type's full name. In edit
 * mode the items feed a Lookup control directly. In view mode a client-side getter script built
 * from the same items maps the bound value to its title for a label. The converter is resolved
 * once, from a TypeConverterAttribute on the member if there is one, otherwise a
 * LocalizedClassInfoTypeConverter.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Layout;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Model.NodeGenerators;
using DevExpress.ExpressApp.Mobile.SystemModule;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Utils.Reflection;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileTypePropertyEditor : MobilePropertyEditor {
		private TypeConverter _typeConverter;
		private Mobile.MobileModel.LookupItem[] dataSource;
		public MobileTypePropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) {
		}
		private Mobile.MobileModel.LookupItem[] DataSource {
			get {
				// The array is built on first access and never rebuilt. Null standard values are
				// dropped, and the suitability filter runs only here.
				if(dataSource == null) {
					List<Mobile.MobileModel.LookupItem> result = new List<LookupItem>();
					foreach(Type value in TypeConverter.GetStandardValues()) {
						if(value != null && IsSuitableType(value)) {
							result.Add(new Mobile.MobileModel.LookupItem() { Title = TypeConverter.ConvertToString(value), Value = value.FullName });
						}
					}
					dataSource = result.ToArray();
				}
				return dataSource;
			}
		}
		private string GetDataSourceGetterScript() {
			List<string> cases = new List<string>();
			foreach(LookupItem item in DataSource) {
				// Each item becomes one JavaScript case that matches the full type name and
				// returns its title. Backslashes are doubled before quotes are escaped, so a title
				// A'B becomes A\'B inside the single-quoted literal rather than having its new
				// backslash doubled again.
				cases.Add(String.Format(@"case {0}: return {{ text:'{1}'}};", item != null ? "'" + item.Value + "'" : "null", item.Title?.Replace("\\", "\\\\").Replace("'", "\\'")));
			}
			// The switch runs on the null-checked bound property value. No default case is
			// emitted, so a value that matches no item returns nothing from the switch.
			return string.Format(@"switch({0}) {{ {1} }}", BindToCurrentObjectPropertyCheckForNull(), string.Concat(cases));
		}
		protected virtual bool IsSuitableType(Type type) {
			return true;
		}
		protected override void ReadViewModeValueCore() {
			// The client property name is the property's client identifier plus "DataSource". Its
			// getter is the switch script, and the label binds to the text field of the object
			// that script returns.
			string modelPropertyName = MobileStringExtensions.ToClientIdentifier(PropertyName) + "DataSource";
			ModelProperty dataSourceModel = clientModelManager.RegisterProperty(modelPropertyName);
			dataSourceModel.Getter = GetDataSourceGetterScript(); ;
			((MobileModel.Label)Control).Text = ClientModelManager.BindToModel($"{modelPropertyName}.text");
		}
		protected override MobileModel.Component CreateEditModeControlCore() {
			MobileModel.Lookup result = new MobileModel.Lookup();
			result.CloseOnOutsideClick = true;
			result.DisplayExpression = "title";
			result.ValueExpression = "value";
			result.DataSource = DataSource;
			return result;
		}
		protected TypeConverter TypeConverter {
			get {
				if(_typeConverter == null) {
					// The attribute gives the converter only as a type name, so it is resolved
					// with Type.GetType and created through TypeHelper.
					TypeConverterAttribute typeConverterAttribute = MemberInfo.FindAttribute<TypeConverterAttribute>();
					if(typeConverterAttribute != null) {
						_typeConverter = (TypeConverter)TypeHelper.CreateInstance(Type.GetType(typeConverterAttribute.ConverterTypeName));
					} else {
						_typeConverter = new LocalizedClassInfoTypeConverter();
					}
				}
				return _typeConverter;
			}
		}
		protected override void RefreshReadOnly() {
			// The EditModeOnly key blocks editing unless the view is in edit mode. It is set
			// before calling the base refresh.
			AllowEdit["EditModeOnly"] = ViewEditMode == DevExpress.ExpressApp.Editors.ViewEditMode.Edit;
			base.RefreshReadOnly();
		}
    }
}
