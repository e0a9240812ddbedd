''' <summary>
''' Holds arrays of split strings, texts and indexes. Each constructor fills a different set of
''' these, and any field a constructor does not assign stays Nothing.
''' </summary>
Public Structure MySplitStruct
    Public splity() As String
    Public texty() As String
    Public indexy() As Integer
    Public Sub New(Byval splits() As String, Byval texts() As String)
        splity = splits
        texty = texts
    End Sub
    ''' <summary>
    ''' Takes any number of texts as separate arguments, leaves splity as Nothing, and sets indexy
    ''' to a single 0.
    ''' </summary>
    Public Sub New(Byval nennuzhnaya_peremennaya As Boolean, ByVal ParamArray texts() As String)
        texty = texts
        ReDim indexy(0)
        indexy(0) = 0
    End Sub
    Public Sub New(Byval splits() As String, Byval texts() As String, Byval indexs() As Integer)
        splity = splits
        texty = texts
        indexy = indexs
    End Sub
    ''' <summary>
    ''' Wraps one string as a one-element texty, with indexy holding a single 0.
    ''' </summary>
    Public Sub New(Byval texts As String)
        ReDim splity(0)
        splity(0) = 0
        ReDim texty(0)
        texty(0) = texts
        ReDim indexy(0)
        indexy(0) = 0
    End Sub
End Structure
