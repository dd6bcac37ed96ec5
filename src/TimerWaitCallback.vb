''' <summary>
''' Callback signature receiving a native pointer argument and an integer flag.
''' </summary>
Friend Delegate Sub TimerWaitCallback(ByVal lpParameter As IntPtr, ByVal TimerOrWaitFired As Integer)
