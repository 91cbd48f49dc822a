' Stand-in for "ODB Sync.exe", the office database sync tool that FormSettings starts from the
' program's folder ("AutoStart=True AutoClose=True"), for this project's tests and runs. It syncs
' nothing and ends at once with exit code 0.
Module Program
    Sub Main()
    End Sub
End Module
