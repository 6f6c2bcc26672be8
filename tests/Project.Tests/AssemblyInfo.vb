' The program keeps its connection in shared state (ApplicationData.DbEnv), so tests run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
