' The tests change the process's working folder (DataFolder) and start the programs: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
