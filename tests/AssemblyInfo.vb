' The forms under test share Mono's one Windows Forms driver, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
