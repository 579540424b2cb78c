' The program keeps its state in shared globals (Module1) and the tests share one registry store
' and HOME (see tests/Common/TestEnv.vb): run them one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
