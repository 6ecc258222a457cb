/*
 * Holds the tree list's data-security switches: three boolean permissions for insert, edit and
 * delete, and three tri-state DefaultBoolean options about client API reads and about client
 * values for read-only columns. Each setter returns early when the new value equals the current
 * one, so a notification fires only on a real change. The boolean permissions call LayoutChanged,
 * while the tri-state options call Changed. The class also implements IGridDataSecuritySettings
 * explicitly, forwarding five read-only members to the public properties. Assign copies the base
 * settings, then all six values when the source has the same type.
 */
using System.ComponentModel;
using DevExpress.Data.Filtering;
using System.ComponentModel.Design;
using System.Security.Permissions;
using System.Web;
using System.Web.UI;
using System.Web.UI.Design;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;
using System.Web.UI.WebControls.WebParts;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.ASPxTreeList;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxTreeList {
	using DevExpress.Utils;
	using DevExpress.Web.Internal;
	public class TreeListSettingsDataSecurity : TreeListSettingsBase, IGridDataSecuritySettings {
		public TreeListSettingsDataSecurity(IPropertiesOwner treeList) : base(treeList) { }
		[DefaultValue(true), Description("Gets or sets a value that specifies whether row insertion is allowed within the ASPxTreeList."), NotifyParentProperty(true)]
		public bool AllowInsert {
			get { return GetBoolProperty("AllowInsert", true); }
			set {
				// The early return skips both the store write and LayoutChanged. For example,
				// setting true on an unset property (default true) does nothing.
				if(AllowInsert == value) return;
				SetBoolProperty("AllowInsert", true, value);
				LayoutChanged();
			}
		}
		[DefaultValue(true), Description("Gets or sets a value that specifies whether row editing is allowed within the ASPxTreeList."), NotifyParentProperty(true)]
		public bool AllowEdit {
			get { return GetBoolProperty("AllowEdit", true); }
			set {
				if(AllowEdit == value) return;
				SetBoolProperty("AllowEdit", true, value);
				LayoutChanged();
			}
		}
		[DefaultValue(true), Description("Gets or sets a value that specifies whether row deletion is allowed within the ASPxTreeList."), NotifyParentProperty(true)]
		public bool AllowDelete {
			get { return GetBoolProperty("AllowDelete", true); }
			set {
				if(AllowDelete == value) return;
				SetBoolProperty("AllowDelete", true, value);
				LayoutChanged();
			}
		}
		[DefaultValue(DefaultBoolean.Default), Description(""), NotifyParentProperty(true)]
		public virtual DefaultBoolean AllowReadUnexposedColumnsFromClientApi {
			// GetEnumProperty returns an untyped value, so the result is cast back to
			// DefaultBoolean. DefaultBoolean.Default is the fallback when nothing is stored.
			get { return (DefaultBoolean)GetEnumProperty("AllowReadUnexposedColumnsFromClientApi", DefaultBoolean.Default); }
			set {
				if(AllowReadUnexposedColumnsFromClientApi == value) return;
				SetEnumProperty("AllowReadUnexposedColumnsFromClientApi", DefaultBoolean.Default, value);
				Changed();
			}
		}
		[DefaultValue(DefaultBoolean.Default), Description(""), NotifyParentProperty(true)]
		public virtual DefaultBoolean AllowReadUnlistedFieldsFromClientApi {
			get { return (DefaultBoolean)GetEnumProperty("AllowReadUnlistedFieldsFromClientApi", DefaultBoolean.Default); }
			set {
				if(AllowReadUnlistedFieldsFromClientApi == value) return;
				SetEnumProperty("AllowReadUnlistedFieldsFromClientApi", DefaultBoolean.Default, value);
				Changed();
			}
		}
		[DefaultValue(DefaultBoolean.Default), Description(""), NotifyParentProperty(true)]
		public virtual DefaultBoolean PreventLoadClientValuesForReadOnlyColumns {
			// The storage key here lacks the trailing s of the property name. The getter and the
			// setter must keep using exactly this key to reach the same entry.
			get { return (DefaultBoolean)GetEnumProperty("PreventLoadClientValuesForReadOnlyColumn", DefaultBoolean.Default); }
			set {
				if(PreventLoadClientValuesForReadOnlyColumns == value) return;
				SetEnumProperty("PreventLoadClientValuesForReadOnlyColumn", DefaultBoolean.Default, value);
				Changed();
			}
		}
		public override void Assign(TreeListSettingsBase source) {
			base.Assign(source);
			TreeListSettingsDataSecurity settings = source as TreeListSettingsDataSecurity;
			if(settings != null) {
				// These assignments run through the setters, so each one raises LayoutChanged or
				// Changed only when it differs from this instance's current value.
				this.AllowInsert = settings.AllowInsert;
				this.AllowEdit = settings.AllowEdit;
				this.AllowDelete = settings.AllowDelete;
				this.AllowReadUnexposedColumnsFromClientApi = settings.AllowReadUnexposedColumnsFromClientApi;
				this.AllowReadUnlistedFieldsFromClientApi = settings.AllowReadUnlistedFieldsFromClientApi;
				this.PreventLoadClientValuesForReadOnlyColumns = settings.PreventLoadClientValuesForReadOnlyColumns;
			}
		}
		/// <summary>
		/// The explicit implementations make these values visible only through the interface type
		/// and add no logic beyond reading the public properties.
		/// </summary>
		bool IGridDataSecuritySettings.AllowInsert { get { return AllowInsert; } }
		bool IGridDataSecuritySettings.AllowEdit { get { return AllowEdit; } }
		bool IGridDataSecuritySettings.AllowDelete { get { return AllowDelete; } }
		DefaultBoolean IGridDataSecuritySettings.AllowReadUnexposedColumnsFromClientApi { get { return AllowReadUnexposedColumnsFromClientApi; } }
		DefaultBoolean IGridDataSecuritySettings.AllowReadUnlistedFieldsFromClientApi { get { return AllowReadUnlistedFieldsFromClientApi; } }
	}
}
