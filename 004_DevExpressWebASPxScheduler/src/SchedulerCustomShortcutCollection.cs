/*
 * Holds the scheduler's custom keyboard shortcuts in a collection tied to an ASPxScheduler, with
 * each item pairing a command name with a key-combination string. Items can be added by name and
 * shortcut, removed by shortcut text, and copied through Assign.
 */
#region Using Directives

using System.Drawing.Design;
using System.Web.UI;
using System.ComponentModel;
using DevExpress.Web.Internal;
using DevExpress.Web.ASPxScheduler;

#endregion

namespace DevExpress.Web.ASPxScheduler {
	public class SchedulerCustomShortcutCollection : Collection<SchedulerShortcut> {
		public SchedulerCustomShortcutCollection(ASPxScheduler editor) : base(editor) { }
		public SchedulerShortcut Add(string commandName, string shortcut) {
			SchedulerShortcut item = new SchedulerShortcut(commandName, shortcut);
			Add(item);
			return item;
		}
		/// <summary>
		/// Removes every item whose Shortcut equals the given text exactly, using case-sensitive
		/// ordinal comparison, so "Ctrl+N" does not remove "ctrl+n"; when nothing matches, nothing
		/// is removed.
		/// </summary>
		public void Remove(string shortcut) {
			RemoveAll(t => t.Shortcut == shortcut);
		}
	}

	public class SchedulerShortcut : CollectionItem {
		public SchedulerShortcut() { }
		public SchedulerShortcut(string commandName, string shortcut) {
			this.CommandName = commandName;
			this.Shortcut = shortcut;
		}
		[
		DefaultValue(""),
		Description("Gets or sets the keyboard combination that invokes the current shortcut's functionality."),
		Localizable(false), AutoFormatDisable, NotifyParentProperty(true)
		]
		public string Shortcut {
			get { return GetStringProperty("Shortcut", ""); }
			set { SetStringProperty("Shortcut", string.Empty, value); }
		}
		[
		DefaultValue(""),
		Description("Gets or sets the name of a command associated with the keyboard shortcut."),
		Localizable(false),AutoFormatDisable,NotifyParentProperty(true)
		]
		public string CommandName {
			get { return GetStringProperty("CommandName", ""); }
			set { SetStringProperty("CommandName", string.Empty, value); }
		}
		/// <summary>
		/// Copies both strings only when the source is a SchedulerShortcut; any other item type
		/// gets just the base assignment.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			SchedulerShortcut shortcut = source as SchedulerShortcut;
			if(shortcut != null) {
				this.Shortcut = shortcut.Shortcut;
				this.CommandName = shortcut.CommandName;
			}
		}
	}
}
