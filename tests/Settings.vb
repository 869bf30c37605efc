' The tests share one registry key, one display and the stand-ins, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
