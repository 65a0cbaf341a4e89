' Opens data workspaces on the client tier, composed the way the host composes it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module ClientTier

    Function NewWorkspace() As DataWorkspace
        TMS.Host.Tiers.Start()
        Return New DataWorkspace()
    End Function

    Function Unique(prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

End Module
