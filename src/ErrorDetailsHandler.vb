''' <summary>
''' Event handler signature receiving the raising object and an ErrorDetailsEventArgs payload.
''' </summary>
Friend Delegate Sub ErrorDetailsHandler(ByVal sender As Object, ByVal e As ErrorDetailsEventArgs)
