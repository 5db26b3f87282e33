' The tests share the program's state (PublicInfo, open forms, the current folder): one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
