' Windows Forms under Mono is not made for several threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
