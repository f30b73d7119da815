Imports Xunit

' The user database path and the shared serial ports are process-wide, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
