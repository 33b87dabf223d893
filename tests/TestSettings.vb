' The tests share one database and one Windows Forms display: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
