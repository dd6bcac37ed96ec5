''' <summary>
''' Declares priority levels, two bit-flag sets, an on/off mode and two sender-plus-arguments
''' handler delegates.
''' </summary>
Friend Enum Priority As UInteger
    Unset = 0UI
    Low = 1UI
    Medium = 2UI
    Urgent = 5UI
    ''' <summary>
    ''' High and Elevated share 4, so they compare equal; Urgent (5) still ranks above both.
    ''' </summary>
    High = 4UI
    Elevated = 4UI
    Severe = 6UI
    Extreme = 20UI
End Enum

<Flags()> _
Friend Enum Options As Integer
    None = 0
    First = 1
    Second = 2
    Third = 4
    Fourth = 8
    Fifth = 16
    Sixth = 32
    Seventh = 64
    ''' <summary>
    ''' 127 = 1+2+4+…+64, setting every flag First through Seventh.
    ''' </summary>
    Everything = 127
End Enum

Friend Delegate Sub ChangedHandler(ByVal sender As Object, ByVal e As TransferResultEventArgs)

Public Enum Mode As Integer
    Off = 0
    [On] = 1
End Enum

Friend Delegate Sub ProgressHandler(ByVal sender As Object, ByVal e As CompletionEventArgs)

<Flags()> _
Friend Enum Features As UInteger
    Compact = 16UI
    Expanded = 32UI
    Shadowed = 256UI
    Rounded = 1024UI
    Pinned = 16384UI
    Locked = 32768UI
    Animated = 1048576UI
    Tracked = 8388608UI
    Cached = 67108864UI
    Deferred = 268435456UI
    Virtual = 536870912UI
    Pooled = 1073741824UI
End Enum
