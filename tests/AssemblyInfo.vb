' The tests open WinForms windows, one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
