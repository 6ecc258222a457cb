using System;
using System.Runtime;
using System.Runtime.InteropServices;
using System.Security;

#if !DXWHIDBEY
using System.Runtime.CompilerServices;
#endif

#region Common Attributes

[assembly: CLSCompliant(true)]
[assembly: ComVisible(false)]

#endregion
