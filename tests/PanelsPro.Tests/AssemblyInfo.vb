Imports Xunit

' Windows Forms under Mono serves one UI thread well: forms made on two test threads at once leave
' the background workers' completions on the wrong thread, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
