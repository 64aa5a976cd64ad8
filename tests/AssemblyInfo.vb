' The window, its dialogs and Registration_Check share state: no two tests run at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
