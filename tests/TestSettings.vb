' The program's forms share default instances (MainForm.DefInstance and the like), so the test
' classes run one after another, not side by side.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
