/*
 * Chooses and prepares an editor control for a data type. A static map links primitive, DateTime,
 * bool and Enum types to Bootstrap editors. Lookups also match a nullable type through its
 * underlying type. Unmapped types fall back to ASPxTextBox. Enum types get a combo box filled with
 * their values.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public static class BootstrapNestedControlHelper {
        /// <summary>
        /// Matched with IsAssignableFrom rather than exact lookup, so the Enum key covers every
        /// enum type.
        /// </summary>
        static Dictionary<Type, Type> dataTypeToControlTypeMap;
        static BootstrapNestedControlHelper() {
            dataTypeToControlTypeMap = new Dictionary<Type, Type>();
            dataTypeToControlTypeMap.Add(typeof(string), typeof(BootstrapTextBox));
            dataTypeToControlTypeMap.Add(typeof(char), typeof(BootstrapTextBox));

            dataTypeToControlTypeMap.Add(typeof(byte), typeof(BootstrapSpinEdit));
            dataTypeToControlTypeMap.Add(typeof(sbyte), typeof(BootstrapSpinEdit));
            dataTypeToControlTypeMap.Add(typeof(short), typeof(BootstrapSpinEdit));
            dataTypeToControlTypeMap.Add(typeof(ushort), typeof(BootstrapSpinEdit));
            dataTypeToControlTypeMap.Add(typeof(int), typeof(BootstrapSpinEdit));
            dataTypeToControlTypeMap.Add(typeof(uint), typeof(BootstrapSpinEdit));
            dataTypeToControlTypeMap.Add(typeof(long), typeof(BootstrapSpinEdit));
            dataTypeToControlTypeMap.Add(typeof(ulong), typeof(BootstrapSpinEdit));
            dataTypeToControlTypeMap.Add(typeof(float), typeof(BootstrapSpinEdit));
            dataTypeToControlTypeMap.Add(typeof(double), typeof(BootstrapSpinEdit));
            dataTypeToControlTypeMap.Add(typeof(decimal), typeof(BootstrapSpinEdit));

            dataTypeToControlTypeMap.Add(typeof(bool), typeof(BootstrapCheckBox));
            dataTypeToControlTypeMap.Add(typeof(DateTime), typeof(BootstrapDateEdit));
            dataTypeToControlTypeMap.Add(typeof(Enum), typeof(BootstrapComboBox));
        }
        /// <summary>
        /// A type is allowed if it maps to an editor, or if it or its nullable underlying type is a
        /// serializable value type with no public properties.
        /// </summary>
        public static bool IsAllowedDataType(Type dataType) {
            if(FindControlType(dataType) != null) return true;
            if(IsValidValueType(dataType)) return true;
            Type nullableAutoDetectedDataType = Nullable.GetUnderlyingType(dataType);
            return nullableAutoDetectedDataType != null && IsValidValueType(nullableAutoDetectedDataType);
        }
        /// <summary>
        /// Never returns null; unmapped types such as object get ASPxTextBox.
        /// </summary>
        public static Type GetControlTypeByDataType(Type dataType) {
            Type result = FindControlType(dataType);
            return result != null ? result : GetDefaultControlType();
        }

        /// <summary>
        /// Activator.CreateInstance requires a public parameterless constructor on the chosen
        /// control type.
        /// </summary>
        public static Control CreateControlByDataType(Type dataType) { 
            Type controlType = GetControlTypeByDataType(dataType);
            Control control = Activator.CreateInstance(controlType) as Control;
            PrepareControl(control, dataType);
            return control;
        }
        public static void PrepareControl(Control control, Type dataType) {
            // Unwraps Nullable first, so for example a nullable enum still gets its combo box
            // items.
            if(dataType != null) dataType = Nullable.GetUnderlyingType(dataType) ?? dataType;
            if(control is ASPxComboBox && dataType != null && dataType.IsEnum)
                PrepareComboBox((ASPxComboBox)control, dataType);
        }
        /// <summary>
        /// Each enum value is added with its ToString text as the item text and the boxed enum
        /// value as the item value.
        /// </summary>
        static void PrepareComboBox(ASPxComboBox comboBox, Type dataType) {
            foreach(object item in Enum.GetValues(dataType))
                comboBox.Items.Add(item.ToString(), item);
        }
        /// <summary>
        /// GetProperties() returns public properties, so a struct exposing any public property
        /// fails this test.
        /// </summary>
        static bool IsValidValueType(Type dataType) {
            return dataType.IsValueType && DevExpress.Web.Internal.ReflectionUtils.IsSerializable(dataType) && dataType.GetProperties().Count() == 0;
        }
        /// <summary>
        /// For a non-nullable type, GetUnderlyingType returns null and IsAssignableFrom(null) is
        /// false, so only the direct test applies; for int? the underlying int matches and gives
        /// BootstrapSpinEdit.
        /// </summary>
        static Type FindControlType(Type dataType) {
            if(dataType == null) return null;
            foreach(Type type in dataTypeToControlTypeMap.Keys) {
                if(type.IsAssignableFrom(dataType) || type.IsAssignableFrom(Nullable.GetUnderlyingType(dataType))) {
                    return dataTypeToControlTypeMap[type];
                }
            }
            return null;
        }
        static Type GetDefaultControlType() {
            return typeof(ASPxTextBox);
        }
    }
}
