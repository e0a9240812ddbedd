' Stand-in for the builder's run-time library: the descriptors (MyObj) that Initial creates for
' every object, one class per kind of object.

''' <summary>What all descriptors hold: the object itself (obj), its name in the code and its form.</summary>
Public Class Descriptor
    Public proj As Object
    Public obj As Object
    Public VBname As String
    Public MyForm As Object

    ''' <summary>Initial writes X.MyObj.MyObj.MyForm: a descriptor's MyObj is the descriptor.</summary>
    Public ReadOnly Property MyObj As Descriptor
        Get
            Return Me
        End Get
    End Property

    ''' <summary>Puts an item (its descriptor given) on this main menu or tool panel, after those already there.</summary>
    Public Overridable Sub addMMenuItem(item As Object)
        obj.Items.Add(item.obj)
    End Sub
End Class

Public Class Forms
    Inherits Descriptor
    ''' <summary>The descriptors of the form's objects, the form's own first.</summary>
    Public MyObjs As Object()

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Poleznie
    Inherits Descriptor

    Public Sub New(name As String)
    End Sub
End Class

Public Class Button
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class CMenu
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub

    ''' <summary>Puts an item (its descriptor given) on the context menu, after those already there.</summary>
    Public Overrides Sub addMMenuItem(item As Object)
        obj.CnMn.Items.Add(item.obj)
    End Sub
End Class

Public Class ClientServer
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class ColorDialog
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class ComboBoks
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class DPanel
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class FontDialog
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Internet
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Label
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class ListBoks
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class MMenu
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class MMenus
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub

    ''' <summary>Puts an item (its descriptor given) in this item's drop-down, after those already there.</summary>
    Public Overrides Sub addMMenuItem(item As Object)
        obj.DropDownItems.Add(item.obj)
    End Sub
End Class

Public Class Media
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Memory
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class OpenDialog
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Panel
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class PictureBoks
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class PrintDialog
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class ProgressBar
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class RichText
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class SaveDialog
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Stopwatch
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class TPanel
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Table
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class TextBoks
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Trial
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class WBrowser
    Inherits Descriptor

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class
