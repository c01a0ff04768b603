' The forms share one display, and the stand-in one port name: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
