' Forms, settings and data folders are shared by the programs under test: one test at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
