// Stands in for the Visual Studio SDK's design-time ProvideToolboxControl attribute (the served package no longer holds it);
// it only carries its arguments, as nothing reads it at run time.
using System;

namespace Microsoft.VisualStudio.Shell
{
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = false, Inherited = true)]
    public sealed class ProvideToolboxControlAttribute : Attribute
    {
        public ProvideToolboxControlAttribute(string name, bool areControlsInternal)
        {
            Name = name;
            AreControlsInternal = areControlsInternal;
        }

        public string Name { get; }
        public bool AreControlsInternal { get; }
    }
}
