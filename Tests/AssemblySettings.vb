'Windows Forms under Mono is not safe for forms made on several threads at once: one test at a time
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
