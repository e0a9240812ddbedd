' Stand-in for the builder's run-time library: the delegates of its own events.
Namespace MyEvents
    ''' <summary>The Created event, which Initial raises on each object once the program is built.</summary>
    Public Delegate Sub CreatedEventHandler(sender As Object, e As EventArgs)
End Namespace
