/*
 * Defers scheduler updates to the dispatcher so that repeated requests collapse into one run.
 * ActionStorage wraps a delegate with up to two arguments and times each run. ActionQueue keeps
 * these entries in order, drops an earlier entry for the same delegate when it is queued again,
 * and schedules a single Background dispatcher operation that drains the queue. Change actions
 * merge by OR-ing their flags into one pending ApplyChangesCore entry, and they run at once when
 * the queue has been idle long enough. Batch and Immediate switch between forced queuing and
 * forced direct runs around a caller's action.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;
using System.Windows.Threading;
namespace DevExpress.Xpf.Scheduling.Internal {
	internal abstract class ActionStorage {
		public static ActionStorage Store(Action action) {
			return new VoidActionStorage(action);
		}
		public static ActionStorage Store<T>(Action<T> action, T arg) {
			return new Arg1ActionStorage<T>(action, arg);
		}
		public static ActionStorage Store<T1, T2>(Action<T1, T2> action, T1 arg1, T2 arg2) {
			return new Arg2ActionStorage<T1, T2>(action, arg1, arg2);
		}
		protected abstract Delegate ActionDelegate { get; }
		public virtual bool ActionEquals(Delegate action) {
			// Delegate equality compares target and method, so two storages for the same method on
			// the same instance match whatever their stored arguments are.
			return ActionDelegate.Equals(action);
		}
		public virtual bool ActionEquals(ActionStorage storage) {
			return ActionDelegate.Equals(storage.ActionDelegate);
		}
		public double RunAction() {
			Stopwatch sw = new Stopwatch();
			sw.Start();
			RunActionCore();
			sw.Stop();
			// The elapsed milliseconds feed the queue's running average of action time.
			return sw.Elapsed.TotalMilliseconds;
		}
		protected abstract void RunActionCore();
	}
	internal class VoidActionStorage : ActionStorage {
		Action action;
		public VoidActionStorage(Action action) {
			this.action = action;
		}
		protected override Delegate ActionDelegate {
			get { return action; }
		}
		protected override void RunActionCore() {
			action();
		}
	}
	internal class Arg1ActionStorage<T> : ActionStorage {
		Action<T> action;
		public Arg1ActionStorage(Action<T> action, T arg) {
			this.action = action;
			this.Arg = arg;
		}
		public T Arg { get; set; }
		protected override Delegate ActionDelegate {
			get { return action; }
		}
		protected override void RunActionCore() {
			action(Arg);
		}
	}
	internal class Arg2ActionStorage<T1, T2> : ActionStorage {
		Action<T1, T2> action;
		public Arg2ActionStorage(Action<T1, T2> action, T1 arg1, T2 arg2) {
			this.action = action;
			this.Arg1 = arg1;
			this.Arg2 = arg2;
		}
		public T1 Arg1 { get; set; }
		public T2 Arg2 { get; set; }
		protected override Delegate ActionDelegate {
			get { return action; }
		}
		protected override void RunActionCore() {
			action(Arg1, Arg2);
		}
	}
	internal class ActionQueue {
		LinkedList<ActionStorage> actionQueue = new LinkedList<ActionStorage>();
		SchedulerControl scheduler;
		/// <summary>
		/// This starts true so updates queue until the scheduler is initialized; the constructor
		/// clears it at once, or later through a Render-priority dispatcher callback.
		/// </summary>
		bool forceQueueMode = true;
		DispatcherOperation operation;
		Stopwatch swIdleTime = new Stopwatch();
		/// <summary>
		/// Set only inside Immediate; while it is true, change actions bypass the queue.
		/// </summary>
		bool forceImmediateMode;
		double totalActionTime;
		int totalActionNumber;
		public ActionQueue(SchedulerControl scheduler) {
			this.scheduler = scheduler;
			if (!this.scheduler.IsInitialized)
				this.scheduler.Dispatcher.BeginInvoke(new Action(() => forceQueueMode = false), DispatcherPriority.Render);
			else
				forceQueueMode = false;
		}
		int Count { get { return actionQueue.Count; } }
		double AvgActionTime {
			get { 
				// With no measured runs the average defaults to 200 ms, so the idle gap must reach
				// 200 ms before a change can run directly.
				if(totalActionNumber == 0) return 200;
				return totalActionTime / totalActionNumber;
			}
		}
		public void EnqueueAction(Action updateAction) {
			// Queuing the same delegate again replaces its earlier entry and moves it to the end,
			// keeping only the newest arguments.
			RemovePreviousAction(updateAction);
			actionQueue.AddLast(ActionStorage.Store(updateAction));
			PrepareDeferredActions();
		}
		public void EnqueueAction<T>(Action<T> updateAction, T arg) {
			RemovePreviousAction(updateAction);
			actionQueue.AddLast(ActionStorage.Store(updateAction, arg));
			PrepareDeferredActions();
		}
		public void EnqueueAction<T1, T2>(Action<T1, T2> updateAction, T1 arg1, T2 arg2) {
			RemovePreviousAction(updateAction);
			actionQueue.AddLast(ActionStorage.Store(updateAction, arg1, arg2));
			PrepareDeferredActions();
		}
		public void EnqueueChangeActions(SchedulerChangeActions changeActions) {
			var item = ActionStorage.Store(new Action<SchedulerChangeActions>(scheduler.ApplyChangesCore), changeActions);
			// Only an entry for this scheduler's ApplyChangesCore matches, and its flags are
			// merged; for example, a pending A plus a new B becomes one A|B entry at the end of
			// the queue.
			var existAction = actionQueue.FirstOrDefault(a => a.ActionEquals(item)) as Arg1ActionStorage<SchedulerChangeActions>;
			if(existAction != null) {
				var finalActions = changeActions | existAction.Arg;
				item = ActionStorage.Store(new Action<SchedulerChangeActions>(scheduler.ApplyChangesCore), finalActions);
				actionQueue.Remove(existAction);
			}
			actionQueue.AddLast(item);
			PrepareDeferredActions();
		}
		public void EnqueueOrRunChangeActions(SchedulerChangeActions changeActions) {
			// The idle time is the gap since the last request or queued run, because the timer
			// restarts on each call and in RunQueuedActions.
			TimeSpan idle = swIdleTime.Elapsed;
			swIdleTime.Restart();
			if (forceImmediateMode) {
				scheduler.ApplyChangesCore(changeActions);
				return;
			}
			// This runs directly only when the queue is empty, queuing is not forced, and the idle
			// gap is at least the average action time. For example, with a 15 ms average, a call
			// 40 ms after the previous one runs now, while one 5 ms after is queued.
			if (Count == 0 && !forceQueueMode && idle.TotalMilliseconds >= AvgActionTime)
				scheduler.ApplyChangesCore(changeActions);
			else
				EnqueueChangeActions(changeActions);
		}
		public void ForceRunAllQueuedActions() {
			// The pending dispatcher operation is aborted so the queue is drained here,
			// synchronously, instead.
			AbortOperation();
			if (Count == 0) return;
			RunQueuedActions();
		}
		public void OpenQueue() {
			if (Count == 0)
				actionQueue.AddLast(ActionStorage.Store(() => { }));
		}
		void RemovePreviousAction(Delegate updateAction) {
			ActionStorage prev = actionQueue.FirstOrDefault(a => a.ActionEquals(updateAction));
			if (prev != null)
				actionQueue.Remove(prev);
		}
		void PrepareDeferredActions() {
			// At most one dispatcher operation is pending at a time; later enqueues join it.
			if (operation != null)
				return;
			operation = scheduler.Dispatcher.BeginInvoke(new Action(RunQueuedActions), DispatcherPriority.Background);
		}
		void AbortOperation() {
			if (operation != null) {
				operation.Abort();
				operation = null;
			}
		}
		void RunQueuedActions() {
			// Actions enqueued while draining run in the same pass, because the loop rechecks the
			// count and operation stays set, so no second run is scheduled.
			while (actionQueue.Count != 0) {
				ActionStorage as1 = actionQueue.First.Value;
				actionQueue.RemoveFirst();
				swIdleTime.Restart();
				totalActionTime += as1.RunAction();
				totalActionNumber++;
			}
			operation = null;
		}
		public void Immediate(Action action) {
			ForceRunAllQueuedActions();
			try {
				// Queued work is flushed first, so the action starts from current state and its
				// change requests apply at once.
				forceImmediateMode = true;
				action();
			} finally {
				forceImmediateMode = false;
			}
		}
		public void Batch(Action action) {
			try {
				OpenQueue();
				forceQueueMode = true;
				action();
			} finally {
				// After the batch, queuing is released and everything accumulated, including the
				// no-op from OpenQueue, runs synchronously, even if the action threw.
				forceQueueMode = false;
				ForceRunAllQueuedActions();
			}
		}
	}
	public static class SchedulerChangeActionsHelper {
		public static bool Contains(this SchedulerChangeActions action, SchedulerChangeActions checkedItem) {
			// True only if every flag in checkedItem is set: A|B contains A, but A does not
			// contain A|B, and an empty checkedItem is always contained.
			return (action & checkedItem) == checkedItem;
		}
	}
}
