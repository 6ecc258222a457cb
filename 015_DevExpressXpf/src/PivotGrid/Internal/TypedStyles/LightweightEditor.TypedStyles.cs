using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.PivotGrid;
using DevExpress.Xpf.PivotGrid.Internal;
using DevExpress.Xpf.TypedStyles;
using System;
namespace DevExpress.Xpf.PivotGrid.Internal.TypedStyles
{
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.LightweightEditor child types.</summary>
	public class LightweightEditorStyle : DevExpress.Xpf.Editors.TypedStyles.InplaceEditorBaseStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(LightweightEditor);
		}
		public LightweightEditorStyle()
		{	
		}
	}
	/// <summary>Provides values that are used as custom Style settings for objects of the DevExpress.Xpf.PivotGrid.LightweightEditor child types being in the specific state.</summary>
	public class LightweightEditorTriggerExtension : DevExpress.Xpf.Editors.TypedStyles.InplaceEditorBaseTriggerExtension
	{
	}
}
