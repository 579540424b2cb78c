' Tests share one process-wide registry store and HOME (see tests/Common/TestEnv.vb): run them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
