/*
 * Typed styles and empty trigger extensions for predefined 2D range bar model controls.
 * PredefinedRangeBar2DModelControlStyle and its trigger extension form an intermediate layer that
 * derives from the general predefined model control classes. Eight concrete style and trigger
 * pairs derive from that layer. No class here adds properties, so each style differs from another
 * only in the control type that its GetTargetType override returns.
 */
using System;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles
{
	/// <summary>
	/// The shared range bar base: concrete range bar styles derive from this class rather than
	/// directly from PredefinedModelControlStyle.
	/// </summary>
	public class PredefinedRangeBar2DModelControlStyle : PredefinedModelControlStyle
	{
		protected override Type GetTargetType()
		{
			// Subclasses override this again, so this target applies only where the base style
			// itself is used.
			return typeof(PredefinedRangeBar2DModelControl);
		}
	}
	/// <summary>
	/// Trigger base for the range bar family, which the eight concrete trigger extensions below
	/// derive from.
	/// </summary>
	public class PredefinedRangeBar2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension
	{
	}
	/// <summary>
	/// This class and the seven after it each override only GetTargetType and leave everything else
	/// to the range bar base.
	/// </summary>
	public class BorderlessGradientRangeBar2DModelControlStyle : PredefinedRangeBar2DModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(BorderlessGradientRangeBar2DModelControl);
		}
	}
	/// <summary>
	/// Empty, like every range bar trigger extension in this group.
	/// </summary>
	public class BorderlessGradientRangeBar2DModelControlTriggerExtension : PredefinedRangeBar2DModelControlTriggerExtension
	{
	}
	public class BorderlessSimpleRangeBar2DModelControlStyle : PredefinedRangeBar2DModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(BorderlessSimpleRangeBar2DModelControl);
		}
	}
	public class BorderlessSimpleRangeBar2DModelControlTriggerExtension : PredefinedRangeBar2DModelControlTriggerExtension
	{
	}
	public class GradientRangeBar2DModelControlStyle : PredefinedRangeBar2DModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(GradientRangeBar2DModelControl);
		}
	}
	public class GradientRangeBar2DModelControlTriggerExtension : PredefinedRangeBar2DModelControlTriggerExtension
	{
	}
	public class SimpleRangeBar2DModelControlStyle : PredefinedRangeBar2DModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(SimpleRangeBar2DModelControl);
		}
	}
	public class SimpleRangeBar2DModelControlTriggerExtension : PredefinedRangeBar2DModelControlTriggerExtension
	{
	}
	public class TransparentRangeBar2DModelControlStyle : PredefinedRangeBar2DModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(TransparentRangeBar2DModelControl);
		}
	}
	public class TransparentRangeBar2DModelControlTriggerExtension : PredefinedRangeBar2DModelControlTriggerExtension
	{
	}
	public class FlatRangeBar2DModelControlStyle : PredefinedRangeBar2DModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(FlatRangeBar2DModelControl);
		}
	}
	public class FlatRangeBar2DModelControlTriggerExtension : PredefinedRangeBar2DModelControlTriggerExtension
	{
	}
	public class FlatGlassRangeBar2DModelControlStyle : PredefinedRangeBar2DModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(FlatGlassRangeBar2DModelControl);
		}
	}
	public class FlatGlassRangeBar2DModelControlTriggerExtension : PredefinedRangeBar2DModelControlTriggerExtension
	{
	}
	public class OutsetRangeBar2DModelControlStyle : PredefinedRangeBar2DModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(OutsetRangeBar2DModelControl);
		}
	}
	public class OutsetRangeBar2DModelControlTriggerExtension : PredefinedRangeBar2DModelControlTriggerExtension
	{
	}
}
