Imports Xunit

' The tests of an assembly that links this file share the working folder, Gwconfig.ini, the database and WinForms: they run
' one at a time. A project links it only where no other of its files carries this attribute (two fail with BC30663).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
