/*
 * Renders the clock icon for a scheduler appointment. The constructor asks the layout calculator
 * once for night-time and for the hour and minute arrow indices. CreateControlHierarchy builds an
 * outer span holding an hour span and a minute span, and PrepareControlHierarchy turns the stored
 * values into CSS classes. ClearControlFields drops the span references.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	using System;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.ASPxScheduler.Drawing;
	using DevExpress.Web.Internal;
	
	public class BootstrapSchedulerClockItemControl : ASPxInternalWebControl {
		protected bool IsNightTime { get; private set; }
		protected int HourIndex { get; private set; }
		protected int MinuteIndex { get; private set; }
		public BootstrapSchedulerClockItemControl(HorizontalAppointmentContentLayoutCalculator aptCalculator, DateTime time) {
			IsNightTime = aptCalculator.IsNightTime(time);
			HourIndex = aptCalculator.CalculateHourArrowImageIntex(time);
			MinuteIndex = aptCalculator.CalculateMinuteArrowImageIntex(time);
		}
		protected WebControl ClockSpan { get; private set; }
		protected WebControl HourSpan { get; private set; }
		protected WebControl MinuteSpan { get; private set; }
		protected override void ClearControlFields() {
			ClockSpan = null;
			HourSpan = null;
			MinuteSpan = null;
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			ClockSpan = RenderUtils.CreateSpan();
			HourSpan = RenderUtils.CreateSpan();
			MinuteSpan = RenderUtils.CreateSpan();
			Controls.Add(ClockSpan);
			ClockSpan.Controls.Add(HourSpan);
			ClockSpan.Controls.Add(MinuteSpan);
		}
		/// <summary>
		/// An index of zero or less adds no modifier class; otherwise the index is multiplied by 5,
		/// so HourIndex 3 gives ac-h15 and MinuteIndex 6 gives ac-m30 on the outer span.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			RenderUtils.AppendDefaultDXClassName(ClockSpan, "apt-clock");
			if(HourIndex > 0)
				RenderUtils.AppendDefaultDXClassName(ClockSpan, "ac-h" + (HourIndex * 5)); 
			if(MinuteIndex > 0) 
				RenderUtils.AppendDefaultDXClassName(ClockSpan, "ac-m" + (MinuteIndex * 5));
			if(IsNightTime)
				RenderUtils.AppendDefaultDXClassName(ClockSpan, "ac-n");
			RenderUtils.AppendDefaultDXClassName(HourSpan, "ac-h");
			RenderUtils.AppendDefaultDXClassName(MinuteSpan, "ac-m");
		}
	}
}
