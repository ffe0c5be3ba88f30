' The forms share VIPCRM's default instance and one database, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
