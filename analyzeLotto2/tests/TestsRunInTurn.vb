' Windows Forms under Mono can't be driven from several threads at once (forms and message boxes of
' two test classes crash the test host), so the test classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
