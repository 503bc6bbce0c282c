' Windows Forms under Mono: the tests share one UI, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
