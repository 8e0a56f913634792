' The tests share the program's global user, settings and data-layer state, and WinForms wants
' one thread at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
