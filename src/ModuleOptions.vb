''' <summary>
''' Declares bit flags that combine with Or, each named option taking one bit, plus an event-handler
''' delegate for process errors.
''' </summary>
<Flags()> _
Public Enum ModuleOptions As Integer
    None = 0
    Option01 = 1
    Option02 = 2
    Option03 = 4
    Option04 = 8
    Option05 = 16
    Option06 = 32
    Option07 = 64
    Option08 = 128
    Option09 = 256
    Option10 = 512
    Option11 = 1024
    Option12 = 2048
    Option13 = 4096
    Option14 = 8192
    Option15 = 16384
    Option16 = 32768
    Option17 = 65536
    Option18 = 131072
    Option19 = 262144
    Option20 = 524288
    Option21 = 1048576
    Option22 = 2097152
    Option23 = 4194304
    Option24 = 8388608
    Option25 = 16777216
    Option26 = 33554432
    Option27 = 67108864
    ''' <summary>
    ''' Equals bits 0 through 26 minus 2, so every named option except Option02.
    ''' </summary>
    AllOptions = 134217725
    ''' <summary>
    ''' Combines Option03, Option08 through Option11, Option14 and Option15
    ''' (4+128+256+512+1024+8192+16384).
    ''' </summary>
    LegacyOptions = 26500
End Enum

Friend Delegate Sub ProcessErrorHandler(ByVal sender As Object, ByVal e As ProcessErrorEventArgs)
