/*
 * Gives a FrameworkElement trigger extension typed access to the MediaElement properties also
 * wrapped by MediaElementStyle: balance, mute, load and unload behavior, scrubbing, source,
 * stretch and volume. Each getter calls GetValue<T> with the MediaElement property identifier and
 * typeof(MediaElement), and each setter calls SetValue with the same identifier. There are no
 * *_Source members and no events here, so only literal values can be given.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;

namespace System.Windows.Controls.TypedStyles
{
	/// <summary>
	/// Keeps the same property list and identifiers as MediaElementStyle, without the
	/// MarkupExtension companions or routed events.
	/// </summary>
	public class MediaElementTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension
	{
		#region ========= DP Wrappers =========
		/// <summary>
		/// The double is handed on unchanged; WPF's MediaElement expects a range of -1 to 1 for
		/// Balance.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets a ratio of volume across speakers.  ")]
		public double Balance
		{
			get { return GetValue<double>(MediaElement.BalanceProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.BalanceProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value indicating whether the audio is muted.  ")]
		public bool IsMuted
		{
			get { return GetValue<bool>(MediaElement.IsMutedProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.IsMutedProperty, value); }
		}
		/// <summary>
		/// LoadedBehavior and UnloadedBehavior share the MediaState enum but are separate
		/// properties, one for when the element loads and one for when it unloads.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets the load behavior ""System.Windows.Controls.MediaState""  for the media. ")]
		public MediaState LoadedBehavior
		{
			get { return GetValue<MediaState>(MediaElement.LoadedBehaviorProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.LoadedBehaviorProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value that indicates whether the ""System.Windows.Controls.MediaElement""  will update frames for seek operations while paused. ")]
		public bool ScrubbingEnabled
		{
			get { return GetValue<bool>(MediaElement.ScrubbingEnabledProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.ScrubbingEnabledProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a media source on the ""System.Windows.Controls.MediaElement"" .  ")]
		public Uri Source
		{
			get { return GetValue<Uri>(MediaElement.SourceProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.SourceProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a ""System.Windows.Media.Stretch""  value that describes how a ""System.Windows.Controls.MediaElement""  fills the destination rectangle.  ")]
		public System.Windows.Media.Stretch Stretch
		{
			get { return GetValue<System.Windows.Media.Stretch>(MediaElement.StretchProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.StretchProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets a value that determines the restrictions on scaling that are applied to the image.  ")]
		public StretchDirection StretchDirection
		{
			get { return GetValue<StretchDirection>(MediaElement.StretchDirectionProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.StretchDirectionProperty, value); }
		}
		[ComponentModel.Description(@"Gets or sets the unload behavior ""System.Windows.Controls.MediaState""  for the media. ")]
		public MediaState UnloadedBehavior
		{
			get { return GetValue<MediaState>(MediaElement.UnloadedBehaviorProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.UnloadedBehaviorProperty, value); }
		}
		/// <summary>
		/// Volume is passed through as given; MediaElement treats it as a 0 to 1 scale.
		/// </summary>
		[ComponentModel.Description(@"Gets or sets the media's volume. ")]
		public double Volume
		{
			get { return GetValue<double>(MediaElement.VolumeProperty, typeof(MediaElement)); }
			set { SetValue(MediaElement.VolumeProperty, value); }
		}
		#endregion
	}
}
