' The tests build forms and controls, and WinForms wants one thread at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
