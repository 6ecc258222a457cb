// Stand-in detail: the NFe.* stand-in (stubs/NFe) answers through this assembly's tax-authority stand-in.
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("NFe")]
