' The forms are default instances and the program keeps its state in globals, so the tests run one
' at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
