' The controls share process-wide state (the calendar's date holder, the grid settings), and
' WinForms wants one thread at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
