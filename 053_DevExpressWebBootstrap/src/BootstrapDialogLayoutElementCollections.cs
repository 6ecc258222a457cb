/*
 * Defines typed collections for dialog buttons and nested fields, built on a shared layout-element
 * collection base. Buttons are created by name and caption text. The view-model-typed nested field
 * collection creates fields from a lambda that selects a view model member, and the field name
 * comes from that expression. Each collection exposes itself to the layout builder as an
 * enumerable of interface items.
 */
using System;
using System.Collections.Generic;
using System.Linq.Expressions;
using DevExpress.Utils;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapDialogButtonCollection : BootstrapDialogLayoutElementCollectionBase<BootstrapDialogButton>, IDialogCollection<IDialogButton>, IAssignableCollection {
		public BootstrapDialogButton CreateButton(string name) {
			// The name is reused as the caption, so CreateButton("OK") yields a button with Name
			// and Text both set to "OK".
			return CreateButton(name, name);
		}
		public BootstrapDialogButton CreateButton(string name, string text) {
			// The setup lambda runs inside CreateElement, so the button is returned already named.
			return CreateElement<BootstrapDialogButton>((btn) => { btn.Name = name; btn.Text = text; });
		}
		#region IDialogCollection
		IEnumerable<IDialogButton> IDialogCollection<IDialogButton>.ToIEnumerable() {
			// Returns the collection itself rather than a snapshot, so later additions are visible
			// to the caller.
			return this;
		}
		#endregion
	}
	public class BootstrapDialogNestedFieldCollection : BootstrapDialogLayoutElementCollectionBase<BootstrapDialogNestedField>, IDialogCollection<IDialogNestedField>, IAssignableCollection {
		#region IDialogCollection
		IEnumerable<IDialogNestedField> IDialogCollection<IDialogNestedField>.ToIEnumerable() {
			return this;
		}
		#endregion
	}
	public class BootstrapDialogNestedFieldCollection<TViewModel> : BootstrapDialogNestedFieldCollection
		where TViewModel : DialogViewModelBase {
		public BootstrapDialogNestedField CreateNestedField<TField>(Expression<Func<TViewModel, TField>> getter) {
			// A null setup skips any extra configuration in CreateElement.
			return CreateNestedField<TField>(getter, null);
		}
		public BootstrapDialogNestedField CreateNestedField<TField>(Expression<Func<TViewModel, TField>> getter, Action<BootstrapDialogNestedField> setup) {
			// Uses TViewModel itself as the custom view model type.
			return CreateNestedField<TViewModel, TField>(getter, setup);
		}
		public BootstrapDialogNestedField CreateNestedField<TCustomViewModel, TField>(Expression<Func<TCustomViewModel, TField>> getter) 
			where TCustomViewModel : TViewModel {
			return CreateNestedField<TCustomViewModel, TField>(getter, null);
		}
		/// <summary>
		/// TCustomViewModel lets the getter select members declared only on a type derived from
		/// TViewModel.
		/// </summary>
		public BootstrapDialogNestedField CreateNestedField<TCustomViewModel, TField>(Expression<Func<TCustomViewModel, TField>> getter, Action<BootstrapDialogNestedField> setup) 
			where TCustomViewModel : TViewModel {
			BootstrapDialogNestedField result = CreateElement<BootstrapDialogNestedField>(setup);
			// FieldName is set after the setup action runs, so it overrides any FieldName that
			// setup assigned.
			result.FieldName = BuilderBase.GetFieldName(getter);
			return result;
		}
	}
}
