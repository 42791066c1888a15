' One window at a time: the forms share Mono's single X11 connection.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
