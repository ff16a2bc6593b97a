' The program's windows share one UI thread, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
