' The tests share the static settings and user of Common.Globals, so they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
