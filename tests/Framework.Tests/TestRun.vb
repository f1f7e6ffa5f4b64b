' The test classes of this project started side by side load their assemblies at once, and Mono
' aborts now and again while it does (SIGABRT in its metadata loader, the test host crashed), so
' the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
