' The tests open windows and type on one display: one at a time, so that windows do not catch each other's input.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
