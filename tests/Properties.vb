' The forms share one UI: no parallel runs.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
