/*
 * Typed styles and empty trigger extensions for five predefined 2D candlestick model controls.
 * Every style derives from PredefinedModelControlStyle and adds no properties. Each one only
 * overrides GetTargetType to name its own candlestick control. Each trigger extension derives from
 * PredefinedModelControlTriggerExtension with no members, so only the inherited members are
 * available through these types.
 */
using System;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Media.Media3D;
using System.Windows.Controls;
namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class SimpleCandleStick2DModelControlStyle : PredefinedModelControlStyle
	{
		/// <summary>
		/// The return value is the only difference from the base style; the four styles after this
		/// one follow the same pattern with their own control types.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(SimpleCandleStick2DModelControl);
		}
	}
	/// <summary>
	/// Empty, giving the simple candlestick control a trigger type of its own to match its style.
	/// </summary>
	public class SimpleCandleStick2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension
	{
	}
	public class BorderCandleStick2DModelControlStyle : PredefinedModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(BorderCandleStick2DModelControl);
		}
	}
	public class BorderCandleStick2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension
	{
	}
	public class ThinCandleStick2DModelControlStyle : PredefinedModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(ThinCandleStick2DModelControl);
		}
	}
	public class ThinCandleStick2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension
	{
	}
	public class FlatCandleStick2DModelControlStyle : PredefinedModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(FlatCandleStick2DModelControl);
		}
	}
	public class FlatCandleStick2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension
	{
	}
	public class GlassCandleStick2DModelControlStyle : PredefinedModelControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(GlassCandleStick2DModelControl);
		}
	}
	public class GlassCandleStick2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension
	{
	}
}
