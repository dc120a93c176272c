' WinForms tests hang when run in parallel.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
