/*
 * A two-stage repeat timer. Start arms a one-shot delay timer of 150 ms. When that timer fires, it
 * stops itself and starts the action timer, which raises Tick on every Interval until Stop is
 * called. Both stages are DispatcherTimers, so Tick runs on the dispatcher thread that created the
 * object.
 */
using System;
using System.Windows.Threading;

namespace DevExpress.Xpf.Scheduling.Input {
	class OfficeScrollTimer {
		static TimeSpan DefaultTimerDelay = TimeSpan.FromMilliseconds(150d);
		readonly DispatcherTimer delayTimer;
		readonly DispatcherTimer actionTimer;
		public OfficeScrollTimer() {
			delayTimer = new DispatcherTimer();
			delayTimer.Interval = DefaultTimerDelay;
			delayTimer.Tick += new EventHandler(OnDelayTimerTick);
			actionTimer = new DispatcherTimer();
			actionTimer.Tick += new EventHandler(OnActionTimerTick);
		}
		internal TimeSpan Interval {
			get {
				return actionTimer.Interval;
			}
			set {
				// Changing the interval while ticks are repeating stops the action timer, and Tick
				// stays silent until Start is called again.
				if (value != actionTimer.Interval) {
					if (IsActionModeEnabled)
						StopActionTimer();
					actionTimer.Interval = value;
				}
			}
		}
		internal bool IsDelayModeEnabled { get { return delayTimer.IsEnabled; } }
		bool IsActionModeEnabled { get { return actionTimer.IsEnabled; } }
		bool IsEnabled { get { return IsDelayModeEnabled || IsActionModeEnabled; } }
		internal event EventHandler Tick;
		internal void Start() {
			// Does nothing while either stage is running, so repeated calls do not restart the
			// delay.
			if (!IsEnabled)
				StartDelayTimer();
		}
		internal void Stop() {
			if (IsDelayModeEnabled)
				StopDelayTimer();
			else
				if (IsActionModeEnabled)
					StopActionTimer();
		}
		void StartActionTimer() {
			actionTimer.Start();
		}
		void StartDelayTimer() {
			delayTimer.Start();
		}
		void StopActionTimer() {
			actionTimer.Stop();
		}
		void StopDelayTimer() {
			delayTimer.Stop();
		}
		void OnDelayTimerTick(object sender, EventArgs e) {
			StopDelayTimer();
			StartActionTimer();
		}
		void OnActionTimerTick(object sender, EventArgs e) {
			if (Tick != null)
				Tick(this, e);
		}
	}
}
