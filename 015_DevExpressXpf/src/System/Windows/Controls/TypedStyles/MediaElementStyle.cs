/*
 * Builds a typed style for MediaElement on FrameworkElementStyle. Each MediaElement dependency
 * property appears twice. One member is a typed value that goes through the inherited GetValue<T>
 * and SetValue. The other is a *_Source member that takes a MarkupExtension through GetSource_ and
 * SetSource. Both members in a pair pass the same identifier, so they address one property. The
 * class also exposes the MediaElement routed events: each event's add and remove accessors forward
 * the handler to the inherited AddHandler and RemoveHandler, keyed by the matching MediaElement
 * routed event identifier. No fields are declared, so every value and handler is held behind those
 * inherited calls.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Media;

namespace System.Windows.Controls.TypedStyles
{
	public class MediaElementStyle : System.Windows.TypedStyles.FrameworkElementStyle
	{
		#region =========   Overrides   =========
		/// <summary>
		/// Supplies MediaElement as the element type this style describes in place of the
		/// FrameworkElement type from the base.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(MediaElement);
		}
		#endregion
		#region ========= DP Wrappers =========
		/// <summary>
		/// In WPF, Balance runs from -1 (all left speaker) to 1 (all right speaker), with 0 as an
		/// even split; this wrapper passes the double through without checking the range.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets a ratio of volume across speakers.  ")]
		public double Balance
		{
			get { return GetValue<double>(MediaElement.BalanceProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.BalanceProperty, value); }
		}
		/// <summary>
		/// Each *_Source member mirrors the typed member above it, using the same identifier. A
		/// caller can give a MarkupExtension such as a Binding here instead of a fixed value for
		/// the same property.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets a ratio of volume across speakers.  ")]
		public MarkupExtension Balance_Source
		{
			get { return GetSource_(MediaElement.BalanceProperty); }
			set { SetSource(MediaElement.BalanceProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value indicating whether the audio is muted.  ")]
		public bool IsMuted
		{
			get { return GetValue<bool>(MediaElement.IsMutedProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.IsMutedProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value indicating whether the audio is muted.  ")]
		public MarkupExtension IsMuted_Source
		{
			get { return GetSource_(MediaElement.IsMutedProperty); }
			set { SetSource(MediaElement.IsMutedProperty, value); }
		}
		/// <summary>
		/// In WPF, MediaElement's Play, Pause and Stop methods only take effect when LoadedBehavior
		/// is MediaState.Manual; other values make the element act on its own when it loads.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets the load behavior ""System.Windows.Controls.MediaState""  for the media. ")]
		public MediaState LoadedBehavior
		{
			get { return GetValue<MediaState>(MediaElement.LoadedBehaviorProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.LoadedBehaviorProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the load behavior ""System.Windows.Controls.MediaState""  for the media. ")]
		public MarkupExtension LoadedBehavior_Source
		{
			get { return GetSource_(MediaElement.LoadedBehaviorProperty); }
			set { SetSource(MediaElement.LoadedBehaviorProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.MediaElement""  will update frames for seek operations while paused. ")]
		public bool ScrubbingEnabled
		{
			get { return GetValue<bool>(MediaElement.ScrubbingEnabledProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.ScrubbingEnabledProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.MediaElement""  will update frames for seek operations while paused. ")]
		public MarkupExtension ScrubbingEnabled_Source
		{
			get { return GetSource_(MediaElement.ScrubbingEnabledProperty); }
			set { SetSource(MediaElement.ScrubbingEnabledProperty, value); }
		}
		/// <summary>
		/// Source is a Uri and is stored exactly as given, with no resolution of relative paths in
		/// this wrapper.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets a media source on the ""System.Windows.Controls.MediaElement"" .  ")]
		public Uri Source
		{
			get { return GetValue<Uri>(MediaElement.SourceProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.SourceProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a media source on the ""System.Windows.Controls.MediaElement"" .  ")]
		public MarkupExtension Source_Source
		{
			get { return GetSource_(MediaElement.SourceProperty); }
			set { SetSource(MediaElement.SourceProperty, value); }
		}
		/// <summary>
		/// The type is written as System.Windows.Media.Stretch so the type name is not read as the
		/// property of the same name being declared.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets a ""System.Windows.Media.Stretch""  value that describes how a ""System.Windows.Controls.MediaElement""  fills the destination rectangle.  ")]
		public System.Windows.Media.Stretch Stretch
		{
			get { return GetValue<System.Windows.Media.Stretch>(MediaElement.StretchProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.StretchProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a ""System.Windows.Media.Stretch""  value that describes how a ""System.Windows.Controls.MediaElement""  fills the destination rectangle.  ")]
		public MarkupExtension Stretch_Source
		{
			get { return GetSource_(MediaElement.StretchProperty); }
			set { SetSource(MediaElement.StretchProperty, value); }
		}
		/// <summary>
		/// StretchDirection limits Stretch. For example, with UpOnly a small video is enlarged to
		/// fit, but a larger one is never shrunk.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets a value that determines the restrictions on scaling that are applied to the image.  ")]
		public StretchDirection StretchDirection
		{
			get { return GetValue<StretchDirection>(MediaElement.StretchDirectionProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.StretchDirectionProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value that determines the restrictions on scaling that are applied to the image.  ")]
		public MarkupExtension StretchDirection_Source
		{
			get { return GetSource_(MediaElement.StretchDirectionProperty); }
			set { SetSource(MediaElement.StretchDirectionProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the unload behavior ""System.Windows.Controls.MediaState""  for the media. ")]
		public MediaState UnloadedBehavior
		{
			get { return GetValue<MediaState>(MediaElement.UnloadedBehaviorProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.UnloadedBehaviorProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the unload behavior ""System.Windows.Controls.MediaState""  for the media. ")]
		public MarkupExtension UnloadedBehavior_Source
		{
			get { return GetSource_(MediaElement.UnloadedBehaviorProperty); }
			set { SetSource(MediaElement.UnloadedBehaviorProperty, value); }
		}
		/// <summary>
		/// In WPF, Volume is a linear scale from 0 to 1 with a default of 0.5; values are passed
		/// through here unchecked.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets the media's volume. ")]
		public double Volume
		{
			get { return GetValue<double>(MediaElement.VolumeProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.VolumeProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the media's volume. ")]
		public MarkupExtension Volume_Source
		{
			get { return GetSource_(MediaElement.VolumeProperty); }
			set { SetSource(MediaElement.VolumeProperty, value); }
		}
		#endregion

		#region ========= Events =========
		#region BufferingEnded

		/// <summary>
		/// Each event pairs AddHandler and RemoveHandler on the same routed event field, so a
		/// handler added through this event is removed only through this event.
		/// </summary>
		[ComponentModel.Description(@"Occurs when media buffering has ended.")]
		public event RoutedEventHandler BufferingEnded
		{
			add { this.AddHandler(MediaElement.BufferingEndedEvent, value); }
			remove { this.RemoveHandler(MediaElement.BufferingEndedEvent, value); }
		}
		#endregion
		#region BufferingStarted

		[ComponentModel.Description(@"Occurs when media buffering has begun.")]
		public event RoutedEventHandler BufferingStarted
		{
			add { this.AddHandler(MediaElement.BufferingStartedEvent, value); }
			remove { this.RemoveHandler(MediaElement.BufferingStartedEvent, value); }
		}
		#endregion
		#region MediaEnded

		[ComponentModel.Description(@"Occurs when the media has ended.")]
		public event RoutedEventHandler MediaEnded
		{
			add { this.AddHandler(MediaElement.MediaEndedEvent, value); }
			remove { this.RemoveHandler(MediaElement.MediaEndedEvent, value); }
		}
		#endregion
		#region MediaFailed

		/// <summary>
		/// MediaFailed uses EventHandler&lt;ExceptionRoutedEventArgs&gt; rather than
		/// RoutedEventHandler, so handlers receive the failure exception in the arguments'
		/// ErrorException.
		/// </summary>
		[ComponentModel.Description(@"Occurs when an error is encountered.")]
		public event EventHandler<ExceptionRoutedEventArgs> MediaFailed
		{
			add { this.AddHandler(MediaElement.MediaFailedEvent, value); }
			remove { this.RemoveHandler(MediaElement.MediaFailedEvent, value); }
		}
		#endregion
		#region MediaOpened

		[ComponentModel.Description(@"Occurs when media loading has finished.")]
		public event RoutedEventHandler MediaOpened
		{
			add { this.AddHandler(MediaElement.MediaOpenedEvent, value); }
			remove { this.RemoveHandler(MediaElement.MediaOpenedEvent, value); }
		}
		#endregion
		#region ScriptCommand

		/// <summary>
		/// ScriptCommand handlers get MediaScriptCommandRoutedEventArgs, which carries the
		/// command's type and parameter strings from the media stream.
		/// </summary>
		[ComponentModel.Description(@"Occurs when a script command is encountered in the media.")]
		public event EventHandler<MediaScriptCommandRoutedEventArgs> ScriptCommand
		{
			add { this.AddHandler(MediaElement.ScriptCommandEvent, value); }
			remove { this.RemoveHandler(MediaElement.ScriptCommandEvent, value); }
		}
		#endregion
		#endregion
	}
}
