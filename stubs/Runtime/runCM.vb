' Stand-in for the builder's run-time library: a context menu (runCM), which holds items (runMMs).

Public Class runCM
    Inherits RunComponent
    ''' <summary>The menu itself, which a window's or control's ContextMenuStrip names.</summary>
    Public ReadOnly CnMn As New ContextMenuStrip
    Public ReadOnly Props As New runCMProps
End Class

Public Class runCMProps
    Inherits ComponentProps
    ''' <summary>Kept only: the programs set "Nothing", and a window names its menu itself.</summary>
    Public Property OwnerObject As String
End Class
