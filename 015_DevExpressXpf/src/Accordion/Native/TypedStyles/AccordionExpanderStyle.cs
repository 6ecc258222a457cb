namespace DevExpress.Xpf.Accordion.Native.TypedStyles {
	/// <summary>
	/// Enables you to create and control the appearance of the <see cref="DevExpress.Xpf.Accordion.Native.AccordionExpander"/>.
	/// <para>The AccordionExpanderStyle defines a consistent appearance for its associated control and defines a collection of property values.</para>
	/// </summary>
	public class AccordionExpanderStyle: DevExpress.Xpf.Core.TypedStyles.DXExpanderStyle {
		/// <summary>
		/// This method is used in the designer.
		/// </summary>
		protected override System.Type GetTargetType() {
			// AccordionExpander inherits every DXExpander member from the base style and changes
			// only the target type.
			return typeof(DevExpress.Xpf.Accordion.Native.AccordionExpander);
		}
	}
}
