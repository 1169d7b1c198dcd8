' The tests share the registry and the forms' default instances: they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
