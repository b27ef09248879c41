' The UI tests share one message loop and the service's port: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
