' The forms of these tests are made on the test threads; libgdiplus matches fonts through
' fontconfig, which is not safe to call from two threads at once, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
