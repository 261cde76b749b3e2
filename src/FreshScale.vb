''' <summary>
'''   The allowed behaviors for using replicated and live data.
''' </summary>
Public Enum FreshScale
    ''' <summary>
    '''   The client will keep retrying the operation until it succeeds.
    ''' </summary>
    RequireLive = 0

    ''' <summary>
    '''   Default. The client will try live and use replicated on error.
    ''' </summary>
    PreferLive

    ''' <summary>
    '''   Prefer to use replicated data.
    ''' </summary>
    PreferReplicated

    ''' <summary>
    '''   Always use replicated data.
    ''' </summary>
    PreferStale

    ''' <summary>
    '''   Require live operation if a cluster is not available, default to
    '''   replicated otherwise.
    ''' </summary>
    RequireReplicatedIfAvailable
End Enum
