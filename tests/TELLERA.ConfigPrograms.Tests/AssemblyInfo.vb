' The programs' forms share one display; run the tests one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
