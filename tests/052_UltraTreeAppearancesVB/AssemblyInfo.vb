Imports Xunit

' The forms of these tests share the one WinForms message loop: run the test classes one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
