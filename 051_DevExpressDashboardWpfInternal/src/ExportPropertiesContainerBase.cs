/*
 * Serves as the base for export option containers edited in a property grid. The constructor
 * stores the ExportViewModel and calls Initialize, which subclasses override to load values from
 * their options object. Through ICustomTypeDescriptor, only the names returned by GetProperties
 * are exposed, each wrapped around the reflected descriptor of the real property. Export pushes
 * edits into the options through Assign, asks the user for a file, and runs the element's export
 * on a background task. CanReset detects edits by comparing against a freshly built container.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Localization;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardExport;
using DevExpress.Mvvm;
using DevExpress.Mvvm.UI;
using DevExpress.PropertyGrid.Internal;
using System.Threading.Tasks;
using System.IO;

namespace DevExpress.DashboardWpf.Internal {
	public abstract class ExportPropertiesContainerBase<T> : DevExpress.Mvvm.ViewModelBase, ICustomTypeDescriptor, IExportOptionsContainer where T : IDashboardExportOptions {
		readonly ExportViewModel model;
		/// <summary>
		/// Removes every character that Path.GetInvalidFileNameChars reports by escaping them all
		/// into one regex character class. For example, on Windows "Sales: Q1/Q2" becomes "Sales
		/// Q1Q2". A null name makes Replace throw.
		/// </summary>
		static string GetFileName(string name) {
			string invalidFilenameChars = new string(Path.GetInvalidFileNameChars());
			System.Text.RegularExpressions.Regex regex = new System.Text.RegularExpressions.Regex(string.Format("[{0}]", System.Text.RegularExpressions.Regex.Escape(invalidFilenameChars)));
			return regex.Replace(name, "");
		}
		[DashboardDisplayName(DashboardStringId.DataDashboardPanelTitle, ": ")]
		public virtual string Title { get; set; }
		protected DashboardViewModelXpf DashboardViewModel { get { return model.DashboardViewModel; } }
		protected BaseViewModelXpf ElementModel { get { return model.ElementModel; } }
		protected abstract string Caption { get; }
		protected abstract DashboardExportFormat ExportFormat { get; }
		/// <summary>
		/// The model must be stored before Initialize runs, because Initialize reads ElementModel.
		/// Initialize is virtual, so subclass overrides run before the subclass constructor bodies.
		/// </summary>
		public ExportPropertiesContainerBase(ExportViewModel model) {
			this.model = model;
			Initialize();
		}
		AttributeCollection ICustomTypeDescriptor.GetAttributes() {
			return TypeDescriptor.GetAttributes(this, true);
		}
		/// <summary>
		/// Only GetAttributes, GetConverter, GetProperties(Attribute[]) and GetPropertyOwner are
		/// implemented. The other members throw.
		/// </summary>
		string ICustomTypeDescriptor.GetClassName() {
			throw new NotSupportedException();
		}
		string ICustomTypeDescriptor.GetComponentName() {
			throw new NotSupportedException();
		}
		TypeConverter ICustomTypeDescriptor.GetConverter() {
			return TypeDescriptor.GetConverter(this, true);
		}
		EventDescriptor ICustomTypeDescriptor.GetDefaultEvent() {
			throw new NotSupportedException();
		}
		PropertyDescriptor ICustomTypeDescriptor.GetDefaultProperty() {
			throw new NotSupportedException();
		}
		object ICustomTypeDescriptor.GetEditor(Type editorBaseType) {
			throw new NotSupportedException();
		}
		EventDescriptorCollection ICustomTypeDescriptor.GetEvents() {
			throw new NotSupportedException();
		}
		EventDescriptorCollection ICustomTypeDescriptor.GetEvents(Attribute[] attributes) {
			throw new NotSupportedException();
		}
		PropertyDescriptorCollection ICustomTypeDescriptor.GetProperties() {
			throw new NotSupportedException();
		}
		/// <summary>
		/// The attributes argument is ignored. The collection follows the order of GetProperties,
		/// and each wrapper looks up its base descriptor by name in the reflected properties, so
		/// every listed name must match a public property of the subclass.
		/// </summary>
		PropertyDescriptorCollection ICustomTypeDescriptor.GetProperties(Attribute[] attributes) {
			PropertyDescriptorCollection originalProperties = TypeDescriptor.GetProperties(this, true);
			IList<string> properties = GetProperties();
			PropertyDescriptorCollection collection = new PropertyDescriptorCollection(properties
				.Select(name => new PropertyDescriptorWrapperAttribute() { BasePropertyDescriptor = () => originalProperties[name], IsReadOnly = false }.WrapPropertyDescriptor(name))
				.ToArray());
			return collection;
		}
		object ICustomTypeDescriptor.GetPropertyOwner(PropertyDescriptor pd) {
			return this;
		}
		protected virtual void Initialize() {
			Title = ElementModel.ExportTitle;
		}
		public void Export() {
			Assign();
			ISaveFileDialogService saveDialog = new SaveFileDialogService();
			saveDialog.Filter = GetSaveDialogFilters();
			saveDialog.DefaultFileName = GetFileName(Title);
			// Assign has already run, so a cancelled dialog still leaves the edited values in the
			// shared options object.
			if(saveDialog.ShowDialog()) {
				T options = GetOptions();
				// Size and file name are read on the calling thread; only ExportTo runs on the
				// background task, and any exception it throws is shown to the user on the calling thread.
				Size size = ElementModel.GetExportSize();
				string fileName = saveDialog.File.GetFullName();
				Task.Factory.StartNew(() => {
					ElementModel.ExportTo(ExportFormat, fileName, options, Title, size); 
				}).ContinueWith(t => {
					MessageBox.Show(t.Exception.GetBaseException().Message, Caption, MessageBoxButton.OK, MessageBoxImage.Error);
				}, System.Threading.CancellationToken.None, TaskContinuationOptions.OnlyOnFaulted, TaskScheduler.FromCurrentSynchronizationContext());
			}
		}
		public void Reset() {
			Initialize();
		}
		/// <summary>
		/// A fresh container starts from the current options, so any displayed property whose value
		/// differs (compared with object.Equals on boxed values) counts as an edit. The loop stops
		/// at the first difference.
		/// </summary>
		public virtual bool CanReset() {
			object newObject = Create(model);
			bool propertiesChanged = false;
			ICustomTypeDescriptor thisCustomTypeDescriptor = this;
			PropertyDescriptorCollection thisProperties = thisCustomTypeDescriptor.GetProperties(new Attribute[0]);
			PropertyDescriptorCollection newObjectProperties = ((ICustomTypeDescriptor)newObject).GetProperties(new Attribute[0]);
			foreach(PropertyDescriptor propertyDescriptor in thisProperties) {
				if(!object.Equals(propertyDescriptor.GetValue(this), newObjectProperties[propertyDescriptor.Name].GetValue(newObject))) {
					propertiesChanged = true;
					break;
				}
			}
			return propertiesChanged;
		}
		protected abstract void Assign();
		protected abstract T GetOptions();
		protected abstract string GetSaveDialogFilters();
		protected abstract bool IsReadonly(string propertyName);
		protected abstract IList<string> GetProperties();
		protected abstract object Create(ExportViewModel model);
		string IExportOptionsContainer.Caption { get { return Caption; } }
	}
}
