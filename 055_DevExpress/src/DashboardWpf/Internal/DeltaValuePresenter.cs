/*
 * Holds a delta Value and a ShowValue flag for its style, and derives a read-only ActualForeground
 * brush from four configurable brushes. Changes to IndicatorType, IsGood, the inherited Foreground
 * or any of the Good, Bad, Warning and Neutral brushes all lead to UpdateActualForeground. That
 * method picks one brush by indicator type and, for arrows, by IsGood. Outside code sets only the
 * inputs, and ActualForeground is written solely by that method.
 */
using System.Windows;
using System.Windows.Media;
using DevExpress.Mvvm.UI.Native;
using System.Windows.Controls;
namespace DevExpress.DashboardWpf.Internal {
	public class DeltaValuePresenter : Control {
		public static readonly DependencyProperty ActualForegroundProperty;
		/// <summary>
		/// The key is private, so only this class can write ActualForeground; the public
		/// ActualForegroundProperty is what bindings read.
		/// </summary>
		private static readonly DependencyPropertyKey ActualForegroundPropertyKey;
		public static readonly DependencyProperty BadForegroundProperty;
		public static readonly DependencyProperty GoodForegroundProperty;
		public static readonly DependencyProperty IndicatorTypeProperty;
		public static readonly DependencyProperty IsGoodProperty;
		public static readonly DependencyProperty ShowValueProperty;
		public static readonly DependencyProperty ValueProperty;
		public static readonly DependencyProperty WarningForegroundProperty;
		public static readonly DependencyProperty NeutralForegroundProperty;
		/// <summary>
		/// The static constructor registers the properties once for the type, and each callback is
		/// a lambda that forwards to the instance whose value changed.
		/// </summary>
		static DeltaValuePresenter() {
			DependencyPropertyRegistrator<DeltaValuePresenter> registrator = DependencyPropertyRegistrator<DeltaValuePresenter>.New()
				.OverrideDefaultStyleKey()
				.OverrideMetadata<Brush>(Control.ForegroundProperty, (DeltaValuePresenter d, Brush oldValue, Brush newValue) => { d.OnForegroundChanged(oldValue, newValue); });
			// ActualForeground is recomputed only from the brush, IsGood and IndicatorType callbacks.
			// Value and ShowValue take no part in it.
			registrator.Register(x => x.Value, out ValueProperty, null)
				.Register(x => x.ShowValue, out ShowValueProperty, true)
				.Register(x => x.IsGood, out IsGoodProperty, false, (DeltaValuePresenter d, bool oldValue, bool newValue) => { d.UpdateActualForeground(); })
				.Register(x => x.IndicatorType, out IndicatorTypeProperty, IndicatorType.None,(DeltaValuePresenter d, IndicatorType oldValue, IndicatorType newValue) => { d.OnIndicatorTypeChanged(oldValue, newValue); })
				.RegisterReadOnly(x => x.ActualForeground, out ActualForegroundPropertyKey, out ActualForegroundProperty, null)
				.Register(x => x.GoodForeground, out GoodForegroundProperty, null, (DeltaValuePresenter d, Brush oldValue, Brush newValue) => { d.OnForegroundChanged(oldValue, newValue); })
				.Register(x => x.BadForeground, out BadForegroundProperty, null, (DeltaValuePresenter d, Brush oldValue, Brush newValue) => { d.OnForegroundChanged(oldValue, newValue); })
				.Register(x => x.WarningForeground, out WarningForegroundProperty, null, (DeltaValuePresenter d, Brush oldValue, Brush newValue) => { d.OnForegroundChanged(oldValue, newValue); })
				.Register(x => x.NeutralForeground, out NeutralForegroundProperty, null, (DeltaValuePresenter d, Brush oldValue, Brush newValue) => { d.OnForegroundChanged(oldValue, newValue); });
		}
		public Brush ActualForeground {
			get { return (Brush)GetValue(ActualForegroundProperty); }
			private set { SetValue(ActualForegroundPropertyKey, value); }
		}
		public Brush BadForeground {
			get { return (Brush)GetValue(BadForegroundProperty); }
			set { SetValue(BadForegroundProperty, value); }
		}
		public Brush GoodForeground {
			get { return (Brush)GetValue(GoodForegroundProperty); }
			set { SetValue(GoodForegroundProperty, value); }
		}
		public IndicatorType IndicatorType {
			get { return (IndicatorType)GetValue(IndicatorTypeProperty); }
			set { SetValue(IndicatorTypeProperty, value); }
		}
		public bool IsGood {
			get { return (bool)GetValue(IsGoodProperty); }
			set { SetValue(IsGoodProperty, value); }
		}
		public bool ShowValue {
			get { return (bool)GetValue(ShowValueProperty); }
			set { SetValue(ShowValueProperty, value); }
		}
		public object Value {
			get { return GetValue(ValueProperty); }
			set { SetValue(ValueProperty, value); }
		}
		public Brush WarningForeground {
			get { return (Brush)GetValue(WarningForegroundProperty); }
			set { SetValue(WarningForegroundProperty, value); }
		}
		public Brush NeutralForeground {
			get { return (Brush)GetValue(NeutralForegroundProperty); }
			set { SetValue(NeutralForegroundProperty, value); }
		}
		/// <summary>
		/// Overrides of this method and of OnIndicatorTypeChanged must call the base method, or
		/// ActualForeground stops following its inputs.
		/// </summary>
		protected virtual void OnForegroundChanged(Brush oldValue, Brush newValue) {
			UpdateActualForeground();
		}
		protected virtual void OnIndicatorTypeChanged(IndicatorType oldValue, IndicatorType newValue) {
			UpdateActualForeground();
		}
		/// <summary>
		/// For example, IndicatorType DownArrow with IsGood true gives GoodForeground, because both
		/// arrows share one rule and the direction does not choose the brush. Warning ignores
		/// IsGood entirely. An IndicatorType value outside these four cases leaves ActualForeground
		/// at its previous value.
		/// </summary>
		void UpdateActualForeground() {
			switch(IndicatorType) {
				case IndicatorType.None:
					ActualForeground = NeutralForeground;
					break;
				case IndicatorType.UpArrow:
				case IndicatorType.DownArrow:
					ActualForeground = (IsGood) ? GoodForeground : BadForeground;
					break;
				case IndicatorType.Warning:
					ActualForeground = WarningForeground;
					break;
			}
		}
	}
}
