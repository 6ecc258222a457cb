/*
 * Presents a dashboard title. Setting DashboardViewModel copies its Title into TitleViewModel. The
 * read-only ActualContent is coerced to that title view model, or to a per-instance
 * EmptyTitleViewModel whose members return null, Collapsed or Center when no title is set. The
 * presenter subscribes to PropertyChanged on the current title view model and unsubscribes from
 * the previous one. Its change handlers are virtual so subclasses can react.
 */
using System.Windows.Controls;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.POCO;
using DevExpress.Mvvm.UI.Native;
using System.Windows;
using DevExpress.Xpf.PropertyGrid;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Validation;
using System.ComponentModel;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Bars;
using DevExpress.Mvvm;

namespace DevExpress.DashboardWpf.Internal {
    public class DashboardTitlePresenter : ContentControl {
		public readonly static DependencyProperty ActualContentProperty;
		public readonly static DependencyProperty DashboardViewModelProperty;
		public readonly static DependencyProperty SubtitleFontSizeProperty;
		public readonly static DependencyProperty TitleFontSizeProperty;
		public readonly static DependencyProperty TitleViewModelProperty;
		readonly static DependencyPropertyKey ActualContentPropertyKey;
		public DashboardTitlePresenter() {
			// Coercing here runs CoerceActualContent before any title is set, so ActualContent
			// starts as the empty title instead of the registered null default.
			CoerceValue(ActualContentProperty);
		}
		static DashboardTitlePresenter() {
			var registrator = DependencyPropertyRegistrator<DashboardTitlePresenter>.New().
				OverrideDefaultStyleKey();

			// Changes go through OnDashboardViewModelChanged, which drives TitleViewModel and,
			// through it, ActualContent.
			registrator.Register(d => d.DashboardViewModel, out DashboardViewModelProperty, null, (d, oldValue, newValue) => d.OnDashboardViewModelChanged(oldValue, newValue));
			registrator.Register(d => d.TitleViewModel, out TitleViewModelProperty, null, (d, oldValue, newValue) => d.OnTitleViewModelChanged(oldValue, newValue));
			// Both title and subtitle font sizes default to 12.
			registrator.Register(d => d.TitleFontSize, out TitleFontSizeProperty, 12d);
			registrator.Register(d => d.SubtitleFontSize, out SubtitleFontSizeProperty, 12d);
			// The coercion callback ignores the incoming value and derives ActualContent from
			// TitleViewModel. The chained call overrides BarNameScope.IsScopeOwnerProperty to
			// default to true for this type.
			registrator.RegisterReadOnly(d => d.ActualContent, out ActualContentPropertyKey, out ActualContentProperty, null, (d, oldValue, newValue) => d.OnActualContentChanged(oldValue, newValue), (d, value) => d.CoerceActualContent(value))
				.OverrideMetadata(BarNameScope.IsScopeOwnerProperty, true);
		}

		/// <summary>
		/// Placeholder title whose members return null, Collapsed or centered alignment, so
		/// ActualContent has a value even without a title.
		/// </summary>
		public class EmptyTitleViewModel : BindableBase, ITitleViewModel {
			public object TitleContent { get { return null; } }
			public System.Windows.DataTemplate TitleContentTemplate { get { return null; } }
			public System.Windows.Controls.DataTemplateSelector TitleContentTemplateSelector { get { return null; } }
			public object Image { get { return null; } }
			public System.Windows.Visibility IsFilterStringVisible { get { return System.Windows.Visibility.Collapsed; } }
			public System.Windows.Visibility IsFilterIconVisible { get { return System.Windows.Visibility.Collapsed; } }
			public object MasterFilterValues { get { return null; } }
			public object Title { get { return null; } }
			public System.Windows.Visibility Visibility { get { return System.Windows.Visibility.Collapsed; } }
			public System.Windows.HorizontalAlignment TitleAlignment { get { return System.Windows.HorizontalAlignment.Center; } }
			public object DashboardViewModel { get { return null; } }
		}

		/// <summary>
		/// Returned by CoerceActualContent whenever TitleViewModel is null.
		/// </summary>
		readonly EmptyTitleViewModel emptyTitle = new EmptyTitleViewModel();

		public object ActualContent {
			get { return GetValue(ActualContentProperty); }
			private set { SetValue(ActualContentPropertyKey, value); }
		}

		public IBaseDashboardViewModel DashboardViewModel {
			get { return (IBaseDashboardViewModel)GetValue(DashboardViewModelProperty); }
			set { SetValue(DashboardViewModelProperty, value); }
		}

		public double SubtitleFontSize {
			get { return (double)GetValue(SubtitleFontSizeProperty); }
			set { SetValue(SubtitleFontSizeProperty, value); }
		}

		public double TitleFontSize {
			get { return (double)GetValue(TitleFontSizeProperty); }
			set { SetValue(TitleFontSizeProperty, value); }
		}

		public BindableBase TitleViewModel {
			get { return (BindableBase)GetValue(TitleViewModelProperty); }
			set { SetValue(TitleViewModelProperty, value); }
		}

		protected virtual object CoerceActualContent(object value) {
			// The passed value is discarded; for example, clearing TitleViewModel makes
			// ActualContent the empty title rather than null.
			return TitleViewModel ?? emptyTitle;
		}
		protected virtual void OnActualContentChanged(object oldValue, object newValue) {
		}
		protected virtual void OnDashboardViewModelChanged(IBaseDashboardViewModel oldValue, IBaseDashboardViewModel newValue) {
			// A null dashboard view model sets TitleViewModel to null, which in turn switches
			// ActualContent to the empty title.
			TitleViewModel = newValue?.Title;
		}
		protected virtual void OnTitleViewModelChanged(BindableBase oldValue, BindableBase newValue) {
			// Subscribing the new title and unsubscribing the old one means property changes
			// arrive here only from the current title view model.
			newValue.Do(x => x.PropertyChanged += OnTitleViewModelPropertyChanged);
			oldValue.Do(x => x.PropertyChanged -= OnTitleViewModelPropertyChanged);
			// Re-coerces so ActualContent follows the new title, or falls back to the empty title.
			CoerceValue(ActualContentProperty);
		}
		protected virtual void OnTitleViewModelPropertyChanged(object sender, PropertyChangedEventArgs e) {
		}
	}
}
