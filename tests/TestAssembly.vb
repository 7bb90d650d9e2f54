' The tests share the program's settings, the AppDomain's DataDirectory and the database files:
' they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
