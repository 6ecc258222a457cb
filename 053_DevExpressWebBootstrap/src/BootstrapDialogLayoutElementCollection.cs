/*
 * Builds the element tree of a Bootstrap dialog layout through fluent factory methods. Each Create
 * method picks a concrete element type and fills its name, field name or text, then hands it to
 * the shared CreateElement helper. CreateElement adds the element to this collection and then runs
 * the caller's optional setup callback. Field names come from lambda getters over the view model
 * through BuilderBase.GetFieldName. The typed subclass lets callers name view-model members
 * without strings, and a derived view model type can be chosen per element.
 */
using System;
using System.Linq.Expressions;
using System.Collections.Generic;
using DevExpress.Utils;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Exposes itself through explicit interface members as both the element collection and its own
	/// element container. Settings and owner are injected from outside through the
	/// IBootstrapDialogLayoutElementCollection setters rather than through a constructor.
	/// </summary>
	public abstract class BootstrapDialogLayoutElementCollectionBase<TElement> : Collection<TElement>, IDialogCollection<IDialogLayoutElement>, IAssignableCollection, IBootstrapDialogLayoutElementCollection, IDialogElementContainer
		where TElement : BootstrapDialogLayoutElement, IDialogLayoutElement {
		#region Fields
		/// <summary>
		/// Stays null until SetSettings is called, and GetSettings returns it unchanged.
		/// </summary>
		BootstrapDialogLayoutSettings settings;
		IDialogElementContainer owner;
		#endregion
		#region IBootstrapDialogLayoutElementCollection
		BootstrapDialogLayoutSettings IBootstrapDialogLayoutElementCollection.GetSettings() {
			return settings;
		}
		void IBootstrapDialogLayoutElementCollection.SetSettings(BootstrapDialogLayoutSettings settings) {
			this.settings = settings;
		}
		void IBootstrapDialogLayoutElementCollection.SetOwner(IDialogElementContainer owner) {
			this.owner = owner;
		}
		#endregion
		#region IDialogElementContainer
		/// <summary>
		/// Returns the collection itself, so code that walks containers reaches these same elements
		/// with no copy.
		/// </summary>
		IDialogCollection<IDialogLayoutElement> IDialogElementContainer.GetLayoutElements() {
			return this;
		}
		IEnumerable<IDialogLayoutElement> IDialogCollection<IDialogLayoutElement>.ToIEnumerable() {
			return this;
		}
		/// <summary>
		/// Reports a fixed 12-column grid; any attempt to set a different count throws
		/// NotSupportedException.
		/// </summary>
		int IDialogElementContainer.ColCount { get { return 12; } set { throw new NotSupportedException(); } }
		#endregion

		/// <summary>
		/// Shortcut for element types with a public parameterless constructor; it is used by the
		/// option field, button group, layout and button factories.
		/// </summary>
		protected T CreateElement<T>(Action<T> setup)
			where T : CollectionItem, new() {
			return CreateElement<T>(() => new T(), setup);
		}
		/// <summary>
		/// The element is added before setup runs, so the callback sees it already in the
		/// collection. If setup throws, the element stays added. A null setup only adds the
		/// element.
		/// </summary>
		protected T CreateElement<T>(Func<T> createDelegate, Action<T> setup) 
			where T : CollectionItem {
			var res = createDelegate();
			Add(res);
			if(setup != null)
				setup(res);
			return res;
		}
	}
	public class BootstrapDialogLayoutElementCollection : BootstrapDialogLayoutElementCollectionBase<BootstrapDialogLayoutElement>, IDialogElementContainer {
	}
	/// <summary>
	/// Typed variant whose factories take getter expressions over TViewModel, or over a
	/// TCustomViewModel derived from it.
	/// </summary>
	public class BootstrapDialogLayoutElementCollection<TViewModel> : BootstrapDialogLayoutElementCollection where TViewModel : DialogViewModelBase {
		#region WebDialogItem
		/// <summary>
		/// Empty private subclass. The factories create it but return it typed as the public base
		/// type.
		/// </summary>
		private class BootstrapModelDialogWebControlContainer : BootstrapDialogWebControlContainer {
		}
		public BootstrapDialogWebControlContainer CreateWebControlContainer() {
			return CreateWebControlContainer(null);
		}
		public BootstrapDialogWebControlContainer CreateWebControlContainer(Action<BootstrapDialogWebControlContainer> setup) {
			return CreateElement(() => new BootstrapModelDialogWebControlContainer(), setup);
		}
		#endregion
		#region Group
		private class BootstrapModelDialogFieldGroup<TCustomViewModel> : BootstrapDialogFieldGroup<TCustomViewModel> where TCustomViewModel : TViewModel {
		}
		public BootstrapDialogFieldGroup<TViewModel> CreateGroup() {
			return CreateGroup(null);
		}
		/// <summary>
		/// The group name is the member name that BuilderBase.GetFieldName extracts from the
		/// getter, so a getter such as m =&gt; m.Address names the group from that member.
		/// </summary>
		public BootstrapDialogFieldGroup<TViewModel> CreateGroup<TField>(Expression<Func<TViewModel, TField>> getter) {
			return CreateGroup<TField>(getter, null);
		}
		public BootstrapDialogFieldGroup<TViewModel> CreateGroup<TField>(Expression<Func<TViewModel, TField>> getter, Action<BootstrapDialogFieldGroup<TViewModel>> setup) {
			return CreateGroup(BuilderBase.GetFieldName(getter), setup);
		}
		public BootstrapDialogFieldGroup<TCustomViewModel> CreateGroup<TCustomViewModel, TField>(Expression<Func<TCustomViewModel, TField>> getter) where TCustomViewModel : TViewModel {
			return CreateGroup(getter, null);
		}
		public BootstrapDialogFieldGroup<TCustomViewModel> CreateGroup<TCustomViewModel, TField>(Expression<Func<TCustomViewModel, TField>> getter, Action<BootstrapDialogFieldGroup<TCustomViewModel>> setup) where TCustomViewModel : TViewModel {
			return CreateGroup<TCustomViewModel>(BuilderBase.GetFieldName(getter), setup);
		}
		public BootstrapDialogFieldGroup<TViewModel> CreateGroup(string name) {
			return CreateGroup(name, null);
		}
		public BootstrapDialogFieldGroup<TViewModel> CreateGroup(string name, Action<BootstrapDialogFieldGroup<TViewModel>> setup) {
			return CreateGroup<TViewModel>(name, setup);
		}
		/// <summary>
		/// Name is assigned after setup runs, so any Name set inside the callback is overwritten by
		/// the name argument.
		/// </summary>
		public BootstrapDialogFieldGroup<TCustomViewModel> CreateGroup<TCustomViewModel>(string name, Action<BootstrapDialogFieldGroup<TCustomViewModel>> setup) where TCustomViewModel : TViewModel {
			var res = CreateElement(() => new BootstrapModelDialogFieldGroup<TCustomViewModel>(), setup);
			res.Name = name;
			return res;
		}
		#endregion
		#region TabbedGroup
		private class BootstrapModelDialogTabbedFieldGroup<TCustomViewModel> : BootstrapDialogTabbedFieldGroup<TCustomViewModel> where TCustomViewModel : TViewModel {
		}
		public BootstrapDialogTabbedFieldGroup<TViewModel> CreateTabbedGroup() {
			return CreateTabbedGroup(null);
		}
		public BootstrapDialogTabbedFieldGroup<TViewModel> CreateTabbedGroup<TField>(Expression<Func<TViewModel, TField>> getter) {
			return CreateTabbedGroup<TField>(getter, null);
		}
		public BootstrapDialogTabbedFieldGroup<TViewModel> CreateTabbedGroup<TField>(Expression<Func<TViewModel, TField>> getter, Action<BootstrapDialogTabbedFieldGroup<TViewModel>> setup) {
			return CreateTabbedGroup(BuilderBase.GetFieldName(getter), setup);
		}
		public BootstrapDialogTabbedFieldGroup<TCustomViewModel> CreateTabbedGroup<TCustomViewModel, TField>(Expression<Func<TCustomViewModel, TField>> getter) where TCustomViewModel : TViewModel {
			return CreateTabbedGroup(getter, null);
		}
		public BootstrapDialogTabbedFieldGroup<TCustomViewModel> CreateTabbedGroup<TCustomViewModel, TField>(Expression<Func<TCustomViewModel, TField>> getter, Action<BootstrapDialogTabbedFieldGroup<TCustomViewModel>> setup) where TCustomViewModel : TViewModel {
			return CreateTabbedGroup(BuilderBase.GetFieldName(getter), setup);
		}
		public BootstrapDialogTabbedFieldGroup<TViewModel> CreateTabbedGroup(string name) {
			return CreateTabbedGroup(name, null);
		}
		public BootstrapDialogTabbedFieldGroup<TViewModel> CreateTabbedGroup(string name, Action<BootstrapDialogTabbedFieldGroup<TViewModel>> setup) {
			return CreateTabbedGroup<TViewModel>(name, setup);
		}
		/// <summary>
		/// As with plain groups, Name is written after setup, so the argument wins over anything
		/// the callback set.
		/// </summary>
		public BootstrapDialogTabbedFieldGroup<TCustomViewModel> CreateTabbedGroup<TCustomViewModel>(string name, Action<BootstrapDialogTabbedFieldGroup<TCustomViewModel>> setup) where TCustomViewModel : TViewModel {
			var res = CreateElement(() => new BootstrapModelDialogTabbedFieldGroup<TCustomViewModel>(), setup);
			res.Name = name;
			return res;
		}

		#endregion
		#region DialogField
		private class BootstrapModelDialogField<TCustomViewModel> : BootstrapDialogField<TCustomViewModel> where TCustomViewModel : TViewModel {
		}
		public BootstrapDialogField<TViewModel> CreateField<TField>(Expression<Func<TViewModel, TField>> getter) {
			return CreateField<TField>(getter, null);
		}
		public BootstrapDialogField<TViewModel> CreateField<TField>(Expression<Func<TViewModel, TField>> getter, Action<BootstrapDialogField<TViewModel>> setup) {
			return CreateField<TViewModel, TField>(getter, setup);
		}
		public BootstrapDialogField<TCustomViewModel> CreateField<TCustomViewModel, TField>(Expression<Func<TCustomViewModel, TField>> getter) where TCustomViewModel : TViewModel {
			return CreateField(getter, null);
		}
		/// <summary>
		/// FieldName is written after setup, so a field name set inside the callback is replaced by
		/// the one derived from the getter.
		/// </summary>
		public BootstrapDialogField<TCustomViewModel> CreateField<TCustomViewModel, TField>(Expression<Func<TCustomViewModel, TField>> getter, Action<BootstrapDialogField<TCustomViewModel>> setup) where TCustomViewModel : TViewModel {
			var res = CreateElement(() => new BootstrapModelDialogField<TCustomViewModel>(), setup);
			res.FieldName = BuilderBase.GetFieldName(getter);
			return res;
		}
		#endregion
		#region DialogOptionField
		public BootstrapDialogOptionField CreateOptionField<TField>(Expression<Func<TViewModel, TField>> getter, TField value) {
			return CreateOptionField<TField>(getter, value, null);
		}
		public BootstrapDialogOptionField CreateOptionField<TField>(Expression<Func<TViewModel, TField>> getter, TField value, Action<BootstrapDialogOptionField> setup) {
			return CreateOptionField<TViewModel, TField>(getter, value, setup);
		}
		public BootstrapDialogOptionField CreateOptionField<TCustomViewModel, TField>(Expression<Func<TCustomViewModel, TField>> getter, TField value) where TCustomViewModel : TViewModel {
			return CreateOptionField(getter, value, null);
		}
		/// <summary>
		/// The option value is kept as text through ToString. For an int field and value 2,
		/// OptionValue becomes "2". FieldName and OptionValue are both set after setup, so they
		/// override whatever the callback assigned.
		/// </summary>
		public BootstrapDialogOptionField CreateOptionField<TCustomViewModel, TField>(Expression<Func<TCustomViewModel, TField>> getter, TField value, Action<BootstrapDialogOptionField> setup) where TCustomViewModel : TViewModel {
			var res = CreateElement(setup);
			res.FieldName = BuilderBase.GetFieldName(getter);
			res.OptionValue = value.ToString();
			return res;
		}
		#endregion
		#region DialogButtonGroup
		public BootstrapDialogButtonGroup CreateButtonGroup() {
			return CreateButtonGroup(null);
		}
		public BootstrapDialogButtonGroup CreateButtonGroup(Action<BootstrapDialogButtonGroup> setup) {
			return CreateElement(setup);
		}
		#endregion
		#region DialogLayout
		/// <summary>
		/// Takes no caller setup. The field name is set inside the setup lambda that CreateElement
		/// runs right after adding the layout.
		/// </summary>
		public BootstrapDialogLayout CreateLayout<TField>(Expression<Func<TViewModel, TField>> getter) {
			return CreateElement<BootstrapDialogLayout>(layout => {
				layout.FieldName = BuilderBase.GetFieldName(getter);
			});
		}
		#endregion
		#region DialogButton
		public BootstrapDialogButton CreateButton(string name) {
			// With one argument, the name doubles as the button's text.
			return CreateButton(name, name);
		}
		public BootstrapDialogButton CreateButton(string name, string text) {
			return CreateButton(name, text, null);
		}
		/// <summary>
		/// Name and Text are assigned before the caller's setup, so the callback can still change
		/// them.
		/// </summary>
		public BootstrapDialogButton CreateButton(string name, string text, Action<BootstrapDialogButton> setup) {
			return CreateElement<BootstrapDialogButton>(btn => {
				btn.Name = name;
				btn.Text = text;
				if(setup != null)
					setup(btn);
			});
		}
		#endregion
	}
}
